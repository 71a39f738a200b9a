' Opens the pending-emission, pre-invoice (Carta Porte), integrator-capture and issued-voucher
' windows, each behind validation checks in CLS_Funciones; when a check fails, nothing opens. The
' two pre-invoice functions share one flow. A PreInvoiceForm dialog picks a series, and the
' general configuration must be CFDI version 3.3 or later. The series' voucher type must resolve
' to Traslado or Emision. Then either a CartaPorteForm dialog opens or the capture of the
' integrator linked to that series is launched. With a parent form, a window becomes an MDI child
' shown non-modally; without one, it is shown modally and disposed when it closes.
Namespace Classes
Public Class CLS_PerformOption
    ''' <summary>
    ''' Requires both a valid certificate at the current time and valid series. A Pedido of 0 is
    ''' treated as "no order", so the form keeps its own default for that property.
    ''' </summary>
    Public Shared Sub PerformPendientesPorEmitir(Parent As Form, Optional ViewOperation As String = "", Optional ViewSeries As String = "", Optional Pedido As Integer = 0)
        If CLS_Funciones.ValidaCertificado(Now) Then
            If CLS_Funciones.ValidaSeries() Then
                Dim xViewPendientesPorEmitir = New Forms.PendingEmissionForm
                ' Only a nonzero order number is copied, e.g. Pedido = 125 sets the form's Pedido
                ' to 125, while the default 0 sets nothing.
                If Pedido <> 0 Then
                    xViewPendientesPorEmitir.Pedido = Pedido
                End If
                If Parent IsNot Nothing Then
                    xViewPendientesPorEmitir.MdiParent = Parent
                    xViewPendientesPorEmitir.ViewOperation = ViewOperation
                    xViewPendientesPorEmitir.ViewSeries = ViewSeries
                    ' Show returns at once, and the MDI child is left to close itself, which in
                    ' WinForms also disposes it.
                    xViewPendientesPorEmitir.Show()
                Else
                    xViewPendientesPorEmitir.ViewOperation = ViewOperation
                    xViewPendientesPorEmitir.ViewSeries = ViewSeries
                    xViewPendientesPorEmitir.ShowDialog()
                    ' ShowDialog does not dispose the form on close, so it is disposed here after
                    ' the modal loop ends.
                    xViewPendientesPorEmitir.Dispose()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the CartaPorteForm's dialog result only when every step passes. Cancel, a rejected
    ''' configuration or series, and any exception all return DialogResult.None, so a caller cannot
    ''' tell them apart.
    ''' </summary>
    Public Shared Function PerformFormNuevaPrefactura(Optional ViewOperation As String = "", Optional ViewSeries As String = "", Optional TipoTransporte As CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte = CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.Federal) As DialogResult
        Try
            Dim bValido As Boolean = True
            Dim i As Integer = 0
            Dim xSerieInfo As LORVAVEX.MINETRA.Satelites.Facturak.CLS_SerieInfo
            xSerieInfo = Nothing
            Using xKitOptions As New Forms.PreInvoiceForm
                With xKitOptions
                    .ViewOperation = ViewOperation
                    .ViewSeries = ViewSeries
                    .ShowDialog()
                    ' A cancelled dialog or an OperationBook of 0 or less skips everything and
                    ' reaches the final Return DialogResult.None.
                    If (.DialogResult = DialogResult.OK) AndAlso (.OperationBook > 0) Then
                        Dim ConfiguracionInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = Nothing
                        ' ConfiguracionInfo was just set to Nothing, so the general configuration
                        ' is read again on every call.
                        If IsNothing(ConfiguracionInfo) Then
                            Dim ConfiguracionBAL As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL
                            ConfiguracionInfo = ConfiguracionBAL.LoadGeneralConfiguracion()
                        End If
                        ' The check relies on the ordering of the eVersion values, so any version
                        ' declared after v3_3 also passes.
                        If ConfiguracionInfo.CFDVersion >= LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore.General.eVersion.v3_3 Then
                            Dim SerieBAL As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
                            ' The series combo is still readable here because the PreInvoiceForm
                            ' is only disposed when the Using block ends.
                            xSerieInfo = SerieBAL.GetSerie(.SerieComboBox.SelectedValue)
                            Dim TipoComprobanteInfo As LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteInfo
                            Dim TipoComprobanteBAL As LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteBAL = New LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteBAL
                            TipoComprobanteInfo = TipoComprobanteBAL.GetTipoComprobante(xSerieInfo.OperationType)
                            ' Traslado and Emision fall through with no action, leaving bValido
                            ' True; any other operation type shows a message and returns None.
                            If TipoComprobanteInfo.TipoOperacion = LORVAVEX.MINETRA.Satelites.Facturak.TipoOperacion.Traslado Then
                            ElseIf TipoComprobanteInfo.TipoOperacion = LORVAVEX.MINETRA.Satelites.Facturak.TipoOperacion.Emision Then
                            Else
                                MessageBox.Show(String.Format("Operación no soportada para el tipo de operación [{0}]", TipoComprobanteInfo.TipoOperacion.ToString), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return DialogResult.None
                            End If
                        Else
                            MessageBox.Show(String.Format("Operación válida solo para la versión 3.3 en adelante de CFDI's. Verifique su configuración."), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return DialogResult.None
                        End If
                        If bValido Then
                            Using xForm As New Forms.CartaPorteForm
                                xForm.TipoTransporte = TipoTransporte
                                ' i is never changed in this method, so the form always receives
                                ' an OperationId of 0.
                                xForm.OperationId = Math.Truncate(i)
                                xForm.SerieInfo = xSerieInfo
                                ' Returning inside the nested Using blocks disposes the
                                ' CartaPorteForm and the PreInvoiceForm before the caller gets the
                                ' result.
                                Return xForm.ShowDialog()
                            End Using
                        End If
                    End If
                End With
            End Using
            Return DialogResult.None
        Catch ex As Exception
            ' The exception is only written to the console; the user sees no message, and the
            ' caller just gets None.
            Console.WriteLine(String.Format("PerformFormNuevaPrefactura: {0}", ex.Message))
            Return DialogResult.None
        End Try
    End Function
    ''' <summary>
    ''' Repeats the series selection and the version and operation-type checks of
    ''' PerformFormNuevaPrefactura. It then launches the capture of the integrator linked to the
    ''' series instead of the Carta Porte form. It returns DialogResult.None on every path,
    ''' including success, and its messages use the fixed caption "Información".
    ''' </summary>
    Public Shared Function PerformFormNuevaPrefacturaIntegrador(Optional ViewOperation As String = "", Optional ViewSeries As String = "", Optional TipoTransporte As CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte = CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.Federal) As DialogResult
        Try
            Dim bValido As Boolean = True
            Dim i As Integer = 0
            Dim xSerieInfo As LORVAVEX.MINETRA.Satelites.Facturak.CLS_SerieInfo
            xSerieInfo = Nothing
            Using xKitOptions As New Forms.PreInvoiceForm
                With xKitOptions
                    .ViewOperation = ViewOperation
                    .ViewSeries = ViewSeries
                    .ShowDialog()
                    If (.DialogResult = DialogResult.OK) AndAlso (.OperationBook > 0) Then
                        Dim ConfiguracionInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = Nothing
                        If IsNothing(ConfiguracionInfo) Then
                            Dim ConfiguracionBAL As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL
                            ConfiguracionInfo = ConfiguracionBAL.LoadGeneralConfiguracion()
                        End If
                        If ConfiguracionInfo.CFDVersion >= LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore.General.eVersion.v3_3 Then
                            Dim SerieBAL As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
                            xSerieInfo = SerieBAL.GetSerie(.SerieComboBox.SelectedValue)
                            Dim TipoComprobanteInfo As LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteInfo
                            Dim TipoComprobanteBAL As LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteBAL = New LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteBAL
                            TipoComprobanteInfo = TipoComprobanteBAL.GetTipoComprobante(xSerieInfo.OperationType)
                            If TipoComprobanteInfo.TipoOperacion = LORVAVEX.MINETRA.Satelites.Facturak.TipoOperacion.Traslado Then
                            ElseIf TipoComprobanteInfo.TipoOperacion = LORVAVEX.MINETRA.Satelites.Facturak.TipoOperacion.Emision Then
                            Else
                                MessageBox.Show(String.Format("Operación no soportada para el tipo de operación [{0}]", TipoComprobanteInfo.TipoOperacion.ToString), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return DialogResult.None
                            End If
                        Else
                            MessageBox.Show(String.Format("Operación válida solo para la versión 3.3 en adelante de CFDI's. Verifique su configuración."), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return DialogResult.None
                        End If
                        If bValido Then
                            Dim RSerieIBAL As New CartaPorteCore.BusinessLayer.CLS_RelacionSerieIntegrador_BAL
                            ' The series code is looked up under the key the captures were saved
                            ' with (CTRL_CrearIntegradores: special characters removed, upper case).
                            Dim RSerieIInfo = RSerieIBAL.GetEntityObject(LORVAVEX.EVRERA.Funciones.RemoveSpecialCharacters(xSerieInfo.Serie).ToUpper.Trim)
                            ' A series with no integrator relation stops here with a message, and
                            ' no capture is started.
                            If RSerieIInfo Is Nothing Then
                                MessageBox.Show("No se ha configurado un integrador para la captura.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return DialogResult.None
                            End If
                            ' The integrator key comes from the relation record, and the operation
                            ' id passed is 0 because i never changes.
                            Classes.CLS_Funciones.ShowIntegratorCapture(RSerieIInfo.ClaveIntegrador, Math.Truncate(i))
                        End If
                    End If
                End With
            End Using
            Return DialogResult.None
        Catch ex As Exception
            ' The log text uses the other function's name, so console lines from both functions
            ' look the same.
            Console.WriteLine(String.Format("PerformFormNuevaPrefactura: {0}", ex.Message))
            Return DialogResult.None
        End Try
    End Function
    ''' <summary>
    ''' Unlike PerformPendientesPorEmitir, only the series are validated here; the certificate is
    ''' not checked, and there is no order or operation filter.
    ''' </summary>
    Public Shared Sub PerformComprobantesEmitidos(Parent As Form, Optional ViewSeries As String = "")
        If CLS_Funciones.ValidaSeries() Then
            Dim xViewComprobantesEmitidos = New CartaPorteWinForms.IssuedVouchersForm
            If Parent IsNot Nothing Then
                xViewComprobantesEmitidos.MdiParent = Parent
                xViewComprobantesEmitidos.ViewSeries = ViewSeries
                xViewComprobantesEmitidos.Show()
            Else
                xViewComprobantesEmitidos.ViewSeries = ViewSeries
                xViewComprobantesEmitidos.ShowDialog()
                ' The modal form is disposed explicitly once it closes, matching the no-parent
                ' path of PerformPendientesPorEmitir.
                xViewComprobantesEmitidos.Dispose()
            End If
        End If
    End Sub
End Class
End Namespace
