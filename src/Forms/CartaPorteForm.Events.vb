' Handles the events of the carta porte capture form. The first load creates the business object
' and the helps DataSet and sets up the controls, and the first activation loads the operation and
' fills the controls. The transport-type check boxes switch the visible tab page and pass the
' international flag to the origin and destination controls. Concepts, stops and goods are held in
' lists used as grid data sources; the buttons open modal dialogs, write the result into those
' lists, refresh the grid, then recompute totals, distance or weight sums. Every button handler
' shares the bEnableEvents flag: it is cleared while the handler runs and restored in Finally, so
' a nested or repeated call does nothing.
Namespace Forms
Partial Public Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Public Property SerieInfo As LORVAVEX.MINETRA.Satelites.Facturak.CLS_SerieInfo

    Public Property OperationId As Integer

    ''' <summary>
    ''' Passed into the stop dialogs and the goods dialog each time one opens, so a change made here
    ''' affects only dialogs opened afterwards.
    ''' </summary>
    Public Property TipoTransporte As CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte

    ''' <summary>
    ''' Runs once when the form loads. It creates operacion_bal and ds_helps before SetupCapture, so
    ''' both objects exist by the time Activated later calls LoadOperation. Any error is only shown
    ''' in a message box and is not rethrown, so the form still opens.
    ''' </summary>
    Private Sub xCPC100010_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            FormNameBarStaticItem.Caption = Name

            'Inicia el objeto de negocio relacionado a la operacion
            operacion_bal = New CartaPorteCore.BusinessLayer.CLS_OperacionCartaPorte_BAL
            'Instancia el DataSet donde se almacenan las ayudas de la pantalla
            ds_helps = New DataSet("AYUDAS")

            'Inicia los controles de la pantalla
            SetupCapture()

        Catch ex As Exception
            MessageBox.Show($"xCPC100010_Load: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, so the bStart flag limits loading to the
    ''' first activation only. The flag is cleared before the Try block, so if LoadOperation throws,
    ''' the error is shown and loading is not attempted again on the next activation.
    ''' </summary>
    Private Sub xCPC100010_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        If bStart Then
            bStart = False
            ' The three calls run in this order, so SetControlsValues runs after SetDefaultValues
            ' and can write over whatever defaults it shares with it.
            Try
                'Carga los datos de la operacion
                LoadOperation()
                'Asigna controles valores por default
                SetDefaultValues()
                'Asigna controles de la pantalla
                SetControlsValues()

            Catch ex As Exception
                MessageBox.Show($"xCPC100010_Activated: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

#Region "Tab Tipos de Transporte "

    ''' <summary>
    ''' Keeps the origin and destination controls in step with the check box whether it is checked
    ''' or unchecked. The stop and goods dialogs do not use these controls; they read the check box
    ''' directly when they open.
    ''' </summary>
    Private Sub TranspInternacionalCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles TranspInternacionalCheckEdit.CheckedChanged
        Try
            'Indica al control de origenes si es transporte internacional
            CtrL_UbicacionOrigen.TransporteInternacional = TranspInternacionalCheckEdit.Checked
            'Indica al control de destinos si es transporte internacional
            CtrL_UbicacionDestino.TransporteInternacional = TranspInternacionalCheckEdit.Checked

        Catch ex As Exception
            MessageBox.Show($"TranspInternacionalCheckEdit_CheckedChanged: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so clearing this box also selects its
    ''' tab page. The same holds for the maritime, air and rail boxes below.
    ''' </summary>
    Private Sub AutotransporteFederalCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles AutotransporteFederalCheckEdit.CheckedChanged
        Try
            'Carga el tipo de transporte parametrizado
            TiposTransporteTabbedControlGroup.SelectedTabPage = AutotransporteFederalLayoutControlGroup

        Catch ex As Exception
            MessageBox.Show($"AutotransporteFederalCheckEdit_CheckedChanged: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub TransporteMaritimoCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles TransporteMaritimoCheckEdit.CheckedChanged
        Try
            'Carga el tipo de transporte parametrizado
            TiposTransporteTabbedControlGroup.SelectedTabPage = TransporteMaritimoLayoutControlGroup

        Catch ex As Exception
            MessageBox.Show($"TransporteMaritimoCheckEdit_CheckedChanged: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub TransporteAereoCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles TransporteAereoCheckEdit.CheckedChanged
        Try
            'Carga el tipo de transporte parametrizado
            TiposTransporteTabbedControlGroup.SelectedTabPage = TransporteAereoLayoutControlGroup

        Catch ex As Exception
            MessageBox.Show($"TransporteAereoCheckEdit_CheckedChanged: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub TransporteFerroviarioCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles TransporteFerroviarioCheckEdit.CheckedChanged
        Try
            'Carga el tipo de transporte parametrizado
            TiposTransporteTabbedControlGroup.SelectedTabPage = TransporteFerroviarioLayoutControlGroup

        Catch ex As Exception
            MessageBox.Show($"TransporteFerroviarioCheckEdit_CheckedChanged: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

#Region "Mercancias"

    ''' <summary>
    ''' Agrega un concepto nuevo
    ''' </summary>
    Private Sub ConcAgregarSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles ConcAgregarSimpleButton.Click
        ' The flag is cleared before any work and restored in Finally, so it comes back even when
        ' the dialog or CalcularTotales throws.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Using x100010AddMercanciasForm As New ConceptoForm
                    If x100010AddMercanciasForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        ' TryCast gives Nothing if the grid's DataSource is not this exact list
                        ' type; the Add below would then throw, and the Catch would report it.
                        Dim conceptos_list = TryCast(ConceptosGridView.DataSource, List(Of LORVAVEX.MINETRA.Satelites.Facturak.CLS_OperacionDetalleInfo))
                        ' The dialog's own ConceptoInfo object is added to the list. RefreshData
                        ' is needed because a plain List raises no change notifications to the
                        ' grid.
                        conceptos_list.Add(x100010AddMercanciasForm.ConceptoInfo)
                        ConceptosGridView.RefreshData()
                    End If
                End Using
                'Calcula los totales de la factura
                CalcularTotales()

            Catch ex As Exception
                MessageBox.Show($"MercAgregarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Edita un concepto existente
    ''' </summary>
    Private Sub ConcEditarSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles ConcEditarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ' GetFocusedRow returns the row's object, which is the same instance held in the
                ' bound list. With no focused row, Return leaves early, and Finally still resets
                ' bEnableEvents.
                Dim concepto_source As LORVAVEX.MINETRA.Satelites.Facturak.CLS_OperacionDetalleInfo = TryCast(ConceptosGridView.GetFocusedRow(), LORVAVEX.MINETRA.Satelites.Facturak.CLS_OperacionDetalleInfo)
                If concepto_source Is Nothing Then Return

                Using x100010AddMercanciasForm As New ConceptoForm
                    ' Unlike the stop and goods editors, this passes the list's own object rather
                    ' than a Clone().
                    x100010AddMercanciasForm.ConceptoInfo = concepto_source
                    If x100010AddMercanciasForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Dim concepto_properties As Reflection.PropertyInfo()

                        'Obtiene todas las propiedades
                        concepto_properties = GetType(LORVAVEX.MINETRA.Satelites.Facturak.CLS_OperacionDetalleInfo).GetProperties()

                        For Each propiedad In concepto_properties
                            Dim nuevo_valor = propiedad.GetValue(x100010AddMercanciasForm.ConceptoInfo, Nothing)
                            propiedad.SetValue(concepto_source, nuevo_valor)
                        Next

                        'Refresca el GridView
                        Me.ConceptosGridView.RefreshData()
                    End If
                End Using
                'Calcula los totales de la factura
                CalcularTotales()

            Catch ex As Exception
                MessageBox.Show($"MercEditarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Borra un concepto existente
    ''' </summary>
    Private Sub ConcBorrarSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles ConcBorrarSimpleButton.Click
        ' GetSelectedRows only decides whether to ask for confirmation. The delete itself removes
        ' whatever the grid has selected. With nothing selected, no prompt appears, but the totals
        ' are still recalculated.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                'Obtiene las filas seleccionadas
                Dim selectedrows As System.Collections.Generic.List(Of Integer) = GetSelectedRows(ConceptosGridView)

                'Borra las filas seleccionadas
                If selectedrows.Count > 0 Then
                    If MessageBox.Show("¿Borrar el registro seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                        ConceptosGridView.DeleteSelectedRows()
                    End If
                End If
                'Calcula los totales de la factura
                CalcularTotales()

            Catch ex As Exception
                MessageBox.Show($"MercBorrarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reuses the edit button through PerformClick, so a double-click goes through the same
    ''' bEnableEvents guard and the same dialog logic. It acts only when CLS_Funciones.IsRow returns
    ''' True.
    ''' </summary>
    Private Sub ConceptosGridView_DoubleClick(sender As Object, e As EventArgs) Handles ConceptosGridView.DoubleClick
        If CartaPorte.Classes.CLS_Funciones.IsRow(ConceptosGridView) Then
            ConcEditarSimpleButton.PerformClick()
        End If
    End Sub

#End Region

#Region "Ubicaciones"

    ''' <summary>
    ''' Agrega una ubicacion de origen nueva
    ''' </summary>
    Private Sub UbicAgregarOrigenSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles UbicAgregarOrigenSimpleButton.Click
        ' The new stop is marked as an origin and as intermediate, and it gets the current
        ' transport type and the international check box value at the moment the dialog opens.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Using xCPC230010AddUbicacionForm As New UbicacionForm
                    xCPC230010AddUbicacionForm.TipoTransporte = Me.TipoTransporte
                    xCPC230010AddUbicacionForm.TipoUbicacion = CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.Origen
                    'Indica que es una ubicacion intermedia
                    xCPC230010AddUbicacionForm.UbicacionIntermedia = True
                    'Indica si es transporte internacional
                    xCPC230010AddUbicacionForm.TransporteInternacional = Me.TranspInternacionalCheckEdit.Checked

                    If xCPC230010AddUbicacionForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Dim ubicacion_list = TryCast(UbicacionesGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info))
                        ubicacion_list.Add(xCPC230010AddUbicacionForm.UbicacionInfo)
                        UbicacionesGridView.RefreshData()
                    End If
                End Using

                'Carga el total de kilometros a calcular
                DistanciaRecorrida_ValueChanged(Nothing, Nothing)

            Catch ex As Exception
                MessageBox.Show($"UbicAgregarOrigenSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Agrega una ubicacion de destino nueva
    ''' </summary>
    Private Sub UbicAgregarDestinoSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles UbicAgregarDestinoSimpleButton.Click
        ' Same flow as adding an origin; the only difference is that TipoUbicacion is set to
        ' Destino.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Using xCPC230010AddUbicacionForm As New UbicacionForm
                    xCPC230010AddUbicacionForm.TipoTransporte = Me.TipoTransporte
                    xCPC230010AddUbicacionForm.TipoUbicacion = CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.Destino
                    'Indica que es una ubicacion intermedia
                    xCPC230010AddUbicacionForm.UbicacionIntermedia = True
                    'Indica si es transporte internacional
                    xCPC230010AddUbicacionForm.TransporteInternacional = Me.TranspInternacionalCheckEdit.Checked

                    If xCPC230010AddUbicacionForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Dim ubicacion_list = TryCast(UbicacionesGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info))
                        ubicacion_list.Add(xCPC230010AddUbicacionForm.UbicacionInfo)
                        UbicacionesGridView.RefreshData()
                    End If
                End Using

                'Carga el total de kilometros a calcular
                DistanciaRecorrida_ValueChanged(Nothing, Nothing)

            Catch ex As Exception
                MessageBox.Show($"UbicAgregarDestinoSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Edita una ubicacion existente
    ''' </summary>
    Private Sub UbicEditarSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles UbicEditarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ' The focused row is the instance held in the bound list. If no row is focused,
                ' the handler returns and Finally restores the flag.
                Dim ubicacion_source As CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info = TryCast(UbicacionesGridView.GetFocusedRow(), CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info)
                If ubicacion_source Is Nothing Then Return

                Using xCPC230010AddUbicacionForm As New UbicacionForm
                    'Indica el Tipo de Transporte
                    xCPC230010AddUbicacionForm.TipoTransporte = Me.TipoTransporte
                    ' The existing TipoUbicacion is carried over, so an edited origin stays an
                    ' origin and an edited destination stays a destination.
                    xCPC230010AddUbicacionForm.TipoUbicacion = ubicacion_source.TipoUbicacion
                    ' The grid holds intermediate stops only: an edited stop stays one.
                    xCPC230010AddUbicacionForm.UbicacionIntermedia = True
                    xCPC230010AddUbicacionForm.TransporteInternacional = Me.TranspInternacionalCheckEdit.Checked
                    ' The dialog works on a clone, so a cancel leaves the grid row unchanged. Only
                    ' on OK are the clone's property values copied back onto the original below.
                    xCPC230010AddUbicacionForm.UbicacionInfo = ubicacion_source.Clone()

                    If xCPC230010AddUbicacionForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Dim ubicacion_properties As Reflection.PropertyInfo()

                        'Obtiene todas las propiedades
                        ubicacion_properties = GetType(CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info).GetProperties()

                        ' Copies every public property back onto the original instance, so the
                        ' grid row keeps its position and identity in the list.
                        For Each propiedad In ubicacion_properties
                            Dim nuevo_valor = propiedad.GetValue(xCPC230010AddUbicacionForm.UbicacionInfo, Nothing)
                            propiedad.SetValue(ubicacion_source, nuevo_valor)
                        Next

                        'Refresca el GridView
                        UbicacionesGridView.RefreshData()
                    End If
                End Using

                'Carga el total de kilometros a calcular
                DistanciaRecorrida_ValueChanged(Nothing, Nothing)

            Catch ex As Exception
                MessageBox.Show($"UbicEditarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Borra una ubicación de origen o destino
    ''' </summary>
    Private Sub UbicBorrarSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles UbicBorrarSimpleButton.Click
        ' Deletes whatever the grid has selected, after a Yes on the prompt. The distance is
        ' recomputed even if nothing was selected or the user answered No.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                'Obtiene las filas seleccionadas
                Dim selectedrows As System.Collections.Generic.List(Of Integer) = GetSelectedRows(UbicacionesGridView)

                'Borra las filas seleccionadas
                If selectedrows.Count > 0 Then
                    If MessageBox.Show("¿Borrar el registro seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                        UbicacionesGridView.DeleteSelectedRows()
                    End If
                End If

                'Carga el total de kilometros a calcular
                DistanciaRecorrida_ValueChanged(Nothing, Nothing)

            Catch ex As Exception
                MessageBox.Show($"UbicBorrarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the stop editor through PerformClick, so it goes through the same guard and the same
    ''' clone-and-copy flow as the button. It acts only when CLS_Funciones.IsRow returns True.
    ''' </summary>
    Private Sub UbicacionesGridView_DoubleClick(sender As Object, e As EventArgs) Handles UbicacionesGridView.DoubleClick
        If CartaPorte.Classes.CLS_Funciones.IsRow(UbicacionesGridView) Then
            UbicEditarSimpleButton.PerformClick()
        End If
    End Sub

#End Region

#Region "Mercancias"

    ''' <summary>
    ''' Agrega una mercancia
    ''' </summary>
    Private Sub MercAgregarSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles MercAgregarSimpleButton.Click
        ' The list is fetched before the dialog opens, so the totals below are computed from this
        ' same reference whether the dialog returned OK or not.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ' If the DataSource is not this list type, TryCast gives Nothing; then Add or
                ' Count throws, and the Catch reports it.
                Dim moviento_list As List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info) = TryCast(MercanciasGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info))

                ' The dialog receives the comprobante type, transport type, international flag,
                ' entry/exit type and the current stops. All of these are read when the dialog
                ' opens, not when it closes.
                Using xCPC210010AddMercanciaForm As New CartaPorteForm2
                    'Indica si es Carta Porte 2 o 3
                    xCPC210010AddMercanciaForm.TipoComprobante = Me.TipoComprobanteinfo.TipoCfd
                    'Indica el Tipo de Transporte
                    xCPC210010AddMercanciaForm.TipoTransporte = Me.TipoTransporte
                    'Indica si es transporte internacional
                    xCPC210010AddMercanciaForm.TransporteInternacional = TranspInternacionalCheckEdit.Checked
                    'Indica el tipo de entrada / Salida
                    xCPC210010AddMercanciaForm.EntradaSalida = GetEntradaSalida()
                    'Obtiene la lista de Ubicaciones
                    xCPC210010AddMercanciaForm.Ubicaciones = GetUbicaciones()

                    If xCPC210010AddMercanciaForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        moviento_list.Add(xCPC210010AddMercanciaForm.MercanciaInfo)
                        MercanciasGridView.RefreshData()
                    End If
                End Using

                'Carga el total de mercancias
                MercNumTotalMercanciaSpinEdit.Value = moviento_list.Count
                MercPesoBrutoTotalSpinEdit.Value = moviento_list.Sum(Function(m) m.PesoEnKg)
                MercPesoNetoTotalSpinEdit.Value = moviento_list.Sum(Function(m) m.DetPesoNeto)

            Catch ex As Exception
                MessageBox.Show($"MercAgregarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Edita una mercancia existente
    ''' </summary>
    Private Sub MercEditarSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles MercEditarSimpleButton.Click
        ' Follows the same guard pattern as adding; a Return on no focused row still runs Finally.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ' This is the grid's own instance, the one the property copy below writes into
                ' once the dialog returns OK.
                Dim mercancia_source As CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info = TryCast(MercanciasGridView.GetFocusedRow(), CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info)
                If mercancia_source Is Nothing Then Return

                Using xCPC210010AddMercanciaForm As New CartaPorteForm2
                    'Indica si es Carta Porte 2 o 3
                    xCPC210010AddMercanciaForm.TipoComprobante = Me.TipoComprobanteinfo.TipoCfd
                    'Indica el Tipo de Transporte
                    xCPC210010AddMercanciaForm.TipoTransporte = Me.TipoTransporte
                    'Indica si es transporte internacional
                    xCPC210010AddMercanciaForm.TransporteInternacional = TranspInternacionalCheckEdit.Checked
                    'Indica el tipo de entrada / Salida
                    xCPC210010AddMercanciaForm.EntradaSalida = GetEntradaSalida()
                    'Obtiene la lista de Ubicaciones
                    xCPC210010AddMercanciaForm.Ubicaciones = GetUbicaciones()

                    ' The clone is set after the other dialog inputs, so the dialog edits a copy,
                    ' and a cancel leaves the grid row unchanged.
                    xCPC210010AddMercanciaForm.MercanciaInfo = mercancia_source.Clone()

                    If xCPC210010AddMercanciaForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Dim mercancia_properties As Reflection.PropertyInfo()

                        'Obtiene todas las propiedades
                        mercancia_properties = GetType(CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info).GetProperties()

                        ' Copies each public property from the dialog's result onto the original
                        ' row object, so the list reference stays the same and RefreshData shows
                        ' the new values.
                        For Each propiedad In mercancia_properties
                            Dim nuevo_valor = propiedad.GetValue(xCPC210010AddMercanciaForm.MercanciaInfo, Nothing)
                            propiedad.SetValue(mercancia_source, nuevo_valor)
                        Next

                        'Refresca el GridView
                        Me.MercanciasGridView.RefreshData()
                    End If
                End Using

                'Carga el total de mercancias
                Dim moviento_list As List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info) = TryCast(MercanciasGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info))
                ' The row count does not change on an edit, but it is set again from the list,
                ' and so are the weight totals.
                MercNumTotalMercanciaSpinEdit.Value = moviento_list.Count
                MercPesoBrutoTotalSpinEdit.Value = moviento_list.Sum(Function(m) m.PesoEnKg)
                MercPesoNetoTotalSpinEdit.Value = moviento_list.Sum(Function(m) m.DetPesoNeto)

            Catch ex As Exception
                MessageBox.Show($"MercEditarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

#End Region

End Class
End Namespace
