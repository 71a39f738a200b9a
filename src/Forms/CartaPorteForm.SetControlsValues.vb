' Loads a carta porte form's editors and grids from two entities already held by the form:
' operation_info supplies the invoice, receptor and payment data, and cartaporte_info optionally
' supplies the transport data. Invoice fields are filled first, then CalcularTotales runs. Only
' when cartaporte_info exists are the general transport fields, origin and destination controls,
' per-mode sections, grids and figure lists filled, ending with DistanciaRecorrida_ValueChanged.
' Loading changes cartaporte_info as well: the origin and destination are removed from its
' Ubicaciones list, and FiguraCveTransporte may be replaced. Any failure is rethrown with the
' method name in front of its message.
Imports CartaPorteCore.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak

Namespace Forms
    Partial Public Class CartaPorteForm
        Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region " Declaraciones "

#End Region

#Region " Controles "
#End Region

#Region " Metodos Privados "

        ''' <summary>
        ''' operation_info and its ExpedidoEn, Receptor and Receptor.DomicilioFical are read with no
        ''' Nothing checks, so all of them must be set before this runs. A missing one raises a
        ''' NullReferenceException, which the Catch below wraps.
        ''' </summary>
        Private Sub SetControlsValues()
            Try
                With operation_info
                    Me.ExpedidoEnButtonEdit.Text = .ExpedidoEn.Nombre

                    Me.RFCReceptorButtonEdit.Text = .Receptor.Rfc
                    Me.NombreComercialTextEdit.Text = .Receptor.NombreComercial
                    Me.RazonSocialTextEdit.Text = .Receptor.RazonSocial

                    Me.CorreoTextEdit.Text = .Receptor.Email

                    Me.PaisButtonEdit.Text = .Receptor.DomicilioFical.Pais
                    Me.CodigoPostalButtonEdit.Text = .Receptor.DomicilioFical.CodigoPostal
                    Me.EstadoButtonEdit.Text = .Receptor.DomicilioFical.Estado
                    Me.MunicipioButtonEdit.Text = .Receptor.DomicilioFical.Municipio
                    Me.LocalidadButtonEdit.Text = .Receptor.DomicilioFical.Localidad
                    Me.ColoniaButtonEdit.Text = .Receptor.DomicilioFical.Colonia
                    Me.CalleTextEdit.Text = .Receptor.DomicilioFical.Calle
                    Me.NumExteriorTextEdit.Text = .Receptor.DomicilioFical.noExterior
                    Me.NumInteriorTextEdit.Text = .Receptor.DomicilioFical.noInterior
                    Me.ReferenciaTextEdit.Text = .Receptor.DomicilioFical.Referencia
                    Me.UsoCFDIButtonEdit.Text = .UsoCFDI
                    Me.ResidenciaFiscalButtonEdit.Text = .Receptor.ResidenciaFiscal
                    Me.NumRegIdTribTextEdit.Text = .Receptor.NumRegIdTrib


                    Me.CondPagoTextEdit.Text = .CondicionesPago
                    Me.MetodoPagoButtonEdit.Text = .MetodoPago
                    Me.FormaPagoButtonEdit.Text = .FormaPago
                    Me.MonedaButtonEdit.Text = .Moneda
                    Me.NumOrdenTextEdit.Text = .NumeroOrden

                    ' CStr formats with the current culture, so the decimal separator follows the
                    ' machine settings (1234.5 shows as "1234,5" under a comma-decimal culture).
                    ' These boxes hold display text only.
                    Me.SubtotalTextEdit.Text = CStr(.Subtotal)
                    Me.DescuentoTextEdit.Text = CStr(.DescuentoImporte)
                    Me.IVACalculadoTextEdit.Text = CStr(.TotalIva)
                    Me.TotalAPagarTextEdit.Text = CStr(.TotalImporte)
                    ' The grid is bound to the Detalle list object itself, so edits made through
                    ' the grid act on operation_info's data.
                    Me.ConceptosGridControl.DataSource = .Detalle
                End With ' operation_info
                ' Runs only after the concept grid is bound and the amount boxes are filled, so
                ' everything it reads from them is already loaded.
                Me.CalcularTotales()

                ' When there is no carta porte, only the invoice part is loaded. The transport
                ' controls keep their current values, and DistanciaRecorrida_ValueChanged is not
                ' called.
                If (cartaporte_info IsNot Nothing) Then
                    With cartaporte_info
                        Me.TranspInternacionalCheckEdit.Checked = .TransporteInternacional
                        Select Case .EntradaSalidaMercancia
                            Case CartaPorteCore.General.CLS_Enumeradores.eEntradaSalidaMercancia.SALIDA
                                ' These index values must follow the item order of
                                ' EntradaSalidaComboBoxEdit: SALIDA is item 1 and ENTRADA is item
                                ' 0. Any other enum value leaves the current selection untouched.
                                Me.EntradaSalidaComboBoxEdit.SelectedIndex = 1
                            Case CartaPorteCore.General.CLS_Enumeradores.eEntradaSalidaMercancia.ENTRADA
                                Me.EntradaSalidaComboBoxEdit.SelectedIndex = 0
                        End Select
                        Me.ViaEntradaSalidaButtonEdit.Text = .ViaEntradaSalida
                        Me.TotalDIstanciaRecorridaSpinEdit.Value = .TotalDistanciaRecorrida


                        Me.MercUnidadPesoButtonEdit.Text = .UnidadPeso
                        Me.MercNumTotalMercanciaSpinEdit.Value = .NumTotalMercancias
                        Me.MercPesoBrutoTotalSpinEdit.Value = .PesoBrutoTotal
                        Me.MercPesoNetoTotalSpinEdit.Value = .PesoNetoTotal
                        Me.MercCargoPorTasacionSpinEdit.Value = .CargoPorTasacion

                        '27/03/2020 :Se asigna la figura de transporte al control, dependiendo de la variable TipoTransporte.
                        If TipoTransporte <> CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.Ninguno Then
                            ' This writes to the entity, not just the control, so cartaporte_info
                            ' leaves this method with the key derived from TipoTransporte. With
                            ' Ninguno, the stored FiguraCveTransporte is shown unchanged.
                            .FiguraCveTransporte = CartaPorteCore.BusinessLayer.Catalogos.CLS_CveTransporte_BAL.GetClaveTransporte(TipoTransporte)
                        End If
                        Me.CveTransporteButtonEdit.Text = .FiguraCveTransporte

                        ' With no Ubicaciones list, the origin and destination controls are left
                        ' as they are, and the locations grid is later bound to Nothing.
                        If .Ubicaciones IsNot Nothing Then
                            ' Find returns the first non-intermediate origin. Intermediate origins
                            ' and any further plain origins stay in the list and appear in the
                            ' grid.
                            Dim _origen As CLS_CartaPorteUbicacion_Info = .Ubicaciones.Find(Function(x) x.TipoUbicacion = CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.Origen AndAlso Not x.Intermedio)
                            If _origen IsNot Nothing Then
                                Me.CtrL_UbicacionOrigen.SetControlsValues(_origen)
                                ' Removing the origin from cartaporte_info's own list keeps it out
                                ' of the locations grid bound below. The removal is permanent, so
                                ' a second call finds no origin and leaves CtrL_UbicacionOrigen as
                                ' it was.
                                .Ubicaciones.Remove(_origen)
                            End If

                            ' Same rule as the origin. For example, a list of [Origen, Intermedio,
                            ' Destino] leaves only the intermediate stop for
                            ' UbicacionesGridControl.
                            Dim _destino As CLS_CartaPorteUbicacion_Info = .Ubicaciones.Find(Function(x) x.TipoUbicacion = CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.Destino AndAlso Not x.Intermedio)
                            If _destino IsNot Nothing Then
                                Me.CtrL_UbicacionDestino.SetControlsValues(_destino)
                                .Ubicaciones.Remove(_destino)
                            End If
                        End If


                        ' .Transporte is dereferenced without a check, so it must exist. A section
                        ' object with Id 0 is treated as not present: its fields are not filled
                        ' and its check box is not touched. The check box is only ever set to True
                        ' here, never cleared.
                        If .Transporte.AutotransporteFederal IsNot Nothing AndAlso .Transporte.AutotransporteFederal.Id > 0 Then
                            With .Transporte.AutotransporteFederal
                                Me.ATFButtonEdit.Text = .AutoTransporteFederal
                                Me.ATFPermSCTButtonEdit.Text = .PermisoSCT
                                Me.ATFNumPermSCTTextEdit.Text = .NumPermisoSCT
                                Me.ATFNumPolizaSeguroTextEdit.Text = .NumPolizaSeguro
                                Me.ATFNombreAsegTextEdit.Text = .NombreAseguradora
                                Me.ATFConfigVehicularButtonEdit.Text = .ConfigVehicular
                                Me.ATFPlacaVMTextEdit.Text = .PlacaVM
                                ' AnioModeloVM must fall within the spin editor's allowed range.
                                Me.ATFAnioModeloSpinEdit.Value = .AnioModeloVM
                            End With ' .Transporte.AutotransporteFederal
                            ' Ticked only after every field of the section is filled.
                            Me.AutotransporteFederalCheckEdit.Checked = True
                        End If

                        ' Same Id > 0 rule as the federal road section. A maritime section with Id
                        ' 0 leaves its fields and check box untouched.
                        If .Transporte.TransporteMaritimo IsNot Nothing AndAlso .Transporte.TransporteMaritimo.Id > 0 Then
                            With .Transporte.TransporteMaritimo
                                Me.TMPermisoSCTButtonEdit.Text = .PermisoSCT
                                Me.TMNumPermisoSCTTextEdit.Text = .NumPermisoSCT
                                Me.TMNumPolizaSeguroTextEdit.Text = .NumPolizaSeguro
                                Me.TMNombreAseguradoraTextEdit.Text = .NombreAseguradora
                                Me.TMLineaNavieraTextEdit.Text = .LineaNaviera
                                Me.TMNombreAgenteNavieroTextEdit.Text = .NombreAgenteNaviero
                                Me.TMNumAutorizacionNavieroButtonEdit.Text = .NumAutorizacionNaviero
                                Me.TMNumViajeTextEdit.Text = .NumViaje
                                Me.TMNumConocimientoEmbarcacionTextEdit.Text = .NumConocimientoEmbarque
                                Me.TMNumeroOMITextEdit.Text = .NumeroOMI
                                Me.TMMatriculaTextEdit.Text = .Matricula
                                Me.TMAnioEmbarcacionSpinEdit.Value = .AnioEmbarcacion
                                Me.TMTipoEmbarcacionButtonEdit.Text = .TipoEmbarcacion
                                Me.TMNacionalidadEmbarcacionButtonEdit.Text = .NacionalidadEmbarcacion
                                Me.TMNombreEmbarcacionTextEdit.Text = .NombreEmbarcacion
                                Me.TMNumCertificadoITCTextEdit.Text = .NumeroCertificadoITC
                                Me.TMUnidadesDeArqueoBrutoSpinEdit.Value = .UnidadesArqueoBruto
                                Me.TMTipoCargaButtonEdit.Text = .TipoCarga
                                Me.TMEsloraSpinEdit.Value = .Eslora
                                Me.TMMangaSpinEdit.Value = .Manga
                                Me.TMCaladoSpinEdit.Value = .Calado
                            End With ' .Transporte.TransporteMaritimo
                            ' Ticked only after the maritime fields are filled.
                            Me.TransporteMaritimoCheckEdit.Checked = True
                        End If

                        ' Air transport follows the same Id > 0 rule. Its carrier and shipper
                        ' fields are filled as plain text.
                        If .Transporte.TransporteAereo IsNot Nothing AndAlso .Transporte.TransporteAereo.Id > 0 Then
                            With .Transporte.TransporteAereo
                                Me.TAPermisoSCTButtonEdit.Text = .PermisoSCT
                                Me.TANumPermisoSCTTextEdit.Text = .NumPermisoSCT
                                Me.TAMatriculaAeronaveTextEdit.Text = .MatriculaAeronave
                                Me.TANumPolizaSeguroTextEdit.Text = .NumPolizaSeguro
                                Me.TANombreAseguradoraTextEdit.Text = .NombreAseguradora
                                Me.TANumeroGuiaTextEdit.Text = .NumeroGuia
                                Me.TALugarContratoTextEdit.Text = .LugarContrato
                                Me.TARFCTransportistaButtonEdit.Text = .RFCTransportista
                                Me.TANombreTransportistaTextEdit.Text = .NombreTransportista
                                Me.TANumRegTribTransportistaTextEdit.Text = .NumRegIdTribTransportista
                                Me.TAResidenciaFiscalTransportistaButtonEdit.Text = .ResidenciaFiscalTransportista
                                Me.TACodigoTransportistaButtonEdit.Text = .CodigoTransportista
                                Me.TARFCEmbarcadorButtonEdit.Text = .RFCEmbarcador
                                Me.TANombreEmbarcadorTextEdit.Text = .NombreEmbarcador
                                Me.TANumRegTribEmbarcadorTextEdit.Text = .NumRegIdTribEmbarcador
                                Me.TAResidenciaFiscalEmbarcadorButtonEdit.Text = .ResidenciaFiscalEmbarcador
                            End With ' .Transporte.TransporteAereo
                            ' Ticked only after the air transport fields are filled.
                            Me.TransporteAereoCheckEdit.Checked = True
                        End If

                        ' Rail transport follows the same Id > 0 rule. Its two lists are bound to
                        ' grids separately below.
                        If .Transporte.TransporteFerroviario IsNot Nothing AndAlso .Transporte.TransporteFerroviario.Id > 0 Then
                            With .Transporte.TransporteFerroviario
                                Me.TFTipoDeServicioButtonEdit.Text = .TipoDeServicio
                                Me.TFNumPolizaSeguroTextEdit.Text = .NumPolizaSeguro
                                Me.TFNombreAseguradoraTextEdit.Text = .NombreAseguradora
                                Me.TFConcecionarioButtonEdit.Text = .Concesionario
                            End With ' .Transporte.TransporteFerroviario
                            ' Ticked only after the rail fields are filled.
                            Me.TransporteFerroviarioCheckEdit.Checked = True
                        End If

                        ' Bound after the origin and destination removals, so the grid lists only
                        ' the remaining stops.
                        Me.UbicacionesGridControl.DataSource = .Ubicaciones
                        ' Mercancias is bound as stored, with no Nothing check.
                        Me.MercanciasGridControl.DataSource = .Mercancias

                        With .Transporte
                            ' Unlike the field sections above, these grids are bound whenever the
                            ' section object exists, even with Id 0. A missing section leaves that
                            ' grid's previous DataSource in place.
                            If .AutotransporteFederal IsNot Nothing Then Me.ATFRemolquesGridControl.DataSource = .AutotransporteFederal.Remolques
                            If .TransporteMaritimo IsNot Nothing Then Me.TMContenedoresGridControl.DataSource = .TransporteMaritimo.Contenedores
                            If .TransporteFerroviario IsNot Nothing Then Me.TFDerechosDePasoGridControl.DataSource = .TransporteFerroviario.DerechosDePaso
                            ' The rail section feeds two grids, derechos de paso and carros, each
                            ' guarded by the same Nothing check.
                            If .TransporteFerroviario IsNot Nothing Then Me.TFCarrosGridControl.DataSource = .TransporteFerroviario.Carros
                        End With ' .Transporte

                        ' FiguraTransporte is read without a Nothing check, so it must exist
                        ' whenever cartaporte_info does.
                        With .FiguraTransporte
                            Me.OperadoresGridControl.DataSource = .Operadores
                            Me.PropietariosGridControl.DataSource = .Propietarios
                            Me.ArrendatariosGridControl.DataSource = .Arrendatarios
                            Me.NotificadosGridControl.DataSource = .Notificados
                        End With ' .FiguraTransporte

                    End With

                    ' Obtener totales
                    Me.DistanciaRecorrida_ValueChanged(Nothing, Nothing)
                End If ' cartaporte_info
            Catch ex As Exception
                ' The new message is "SetControlsValues: " followed by the original message. The
                ' original exception, with its stack trace, is kept as InnerException.
                Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message), ex)
            End Try
        End Sub

#End Region
    End Class
End Namespace
