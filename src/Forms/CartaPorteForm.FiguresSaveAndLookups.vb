' Drives the owner, lessee and notified-party grids on the transport-figure tab, the running total
' of distance travelled, the final and draft saves, and catalog lookups for button-edit fields.
' Most handlers share one guard: leave if bEnableEvents is off, turn it off, work inside Try, show
' any exception in a message box, and turn it back on in Finally, so a handler that fires other
' control events cannot re-enter. Editing goes through TransportFigureDialog on a clone, and on OK
' the clone's values are copied onto the object already in the grid's list. Both saves call
' GetControlsValues before operacion_bal.Save and then close the form with DialogResult.OK.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports LORVAVEX.MINETRA.Core.EnumFunctions
Imports LORVAVEX.MINETRA.Core.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Namespace Forms
Partial Public Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm


#Region "TabFiguraTransporte"

#Region "Propietarios"

    ''' <summary>
    ''' Edits the focused owner row in TransportFigureDialog and writes the accepted values back
    ''' into that same row object.
    ''' </summary>
    Private Sub PropEditarSimpleButton_Click(sender As Object, e As EventArgs) Handles PropEditarSimpleButton.Click
        ' bEnableEvents is a form-wide re-entrancy flag; every guarded handler restores it in
        ' Finally, including when it leaves early through Exit Sub inside the Try.
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Dim data As CLS_CartaPortePropietario_Info = TryCast(Me.PropietariosGridView.GetFocusedRow(), CLS_CartaPortePropietario_Info)
            ' No focused row, or a focused row of another type, ends the handler quietly; Finally
            ' still re-enables events.
            If data Is Nothing Then Exit Sub

            Using xfrm As New TransportFigureDialog
                xfrm.FiguraTransporte = eFiguraTransporte.Propietario
                ' The dialog gets a clone so that Cancel leaves the grid row untouched.
                xfrm.PropietarioInfo = data.Clone()
                If xfrm.ShowDialog = DialogResult.OK Then
                    ' Each public property is copied onto the existing instance instead of
                    ' replacing it, so the object held in the grid's data-source list keeps its
                    ' identity.
                    For Each prop As Reflection.PropertyInfo In GetType(CLS_CartaPortePropietario_Info).GetProperties()
                        Dim val = prop.GetValue(xfrm.PropietarioInfo)
                        prop.SetValue(data, val)
                    Next
                    ' A plain List raises no change notifications, so the view is refreshed by
                    ' hand to show the copied values.
                    Me.PropietariosGridView.RefreshData()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show($"PropEditarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected owner rows from the bound source after a Yes/No confirmation.
    ''' </summary>
    Private Sub PropBorrarSimpleButton_Click(sender As Object, e As EventArgs) Handles PropBorrarSimpleButton.Click
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            ' With zero selected rows nothing is asked and nothing is deleted.
            If GetSelectedRows(Me.PropietariosGridView).Count <= 0 Then Exit Sub
            If MessageBox.Show("¿Borrar el registro seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                Me.PropietariosGridView.DeleteSelectedRows()
            End If
        Catch ex As Exception
            MessageBox.Show($"PropBorrarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking acts only when IsRow accepts the view. It forwards to the edit button
    ''' through PerformClick, so the same guard and error handling apply.
    ''' </summary>
    Private Sub PropietariosGridView_DoubleClick(sender As Object, e As EventArgs) Handles PropietariosGridView.DoubleClick
        If Not Classes.CLS_Funciones.IsRow(Me.PropietariosGridView) Then Exit Sub

        Me.PropEditarSimpleButton.PerformClick()
    End Sub

#End Region

#Region "Arrendatarios"

    ''' <summary>
    ''' Adds a lessee: the dialog opens with no preset info, and on OK its ArrendatarioInfo is
    ''' appended to the list bound to the grid.
    ''' </summary>
    Private Sub ArreAgregarSimpleButton_Click(sender As Object, e As EventArgs) Handles ArreAgregarSimpleButton.Click
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Using xfrm As New TransportFigureDialog
                xfrm.FiguraTransporte = eFiguraTransporte.Arrendatario
                If xfrm.ShowDialog = DialogResult.OK Then
                    ' The grid's DataSource must already be a List(Of
                    ' CLS_CartaPorteArrendatario_Info); any other source makes TryCast return
                    ' Nothing, and the failing Add is reported by the Catch message box.
                    Dim lista = TryCast(Me.ArrendatariosGridView.DataSource, List(Of CLS_CartaPorteArrendatario_Info))
                    lista.Add(xfrm.ArrendatarioInfo)
                    Me.ArrendatariosGridView.RefreshData()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show($"ArreAgregarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub
    ''' <summary>
    ''' Same clone, edit and copy-back flow as the owner edit, applied to the focused lessee row.
    ''' </summary>
    Private Sub ArreEditarSimpleButton_Click(sender As Object, e As EventArgs) Handles ArreEditarSimpleButton.Click
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Dim data As CLS_CartaPorteArrendatario_Info = TryCast(Me.ArrendatariosGridView.GetFocusedRow(), CLS_CartaPorteArrendatario_Info)
            If data Is Nothing Then Exit Sub

            Using xfrm As New TransportFigureDialog
                xfrm.FiguraTransporte = eFiguraTransporte.Arrendatario
                xfrm.ArrendatarioInfo = data.Clone()
                If xfrm.ShowDialog = DialogResult.OK Then
                    ' The reflection loop copies every public property of the lessee type from the
                    ' dialog's result onto the row already in the list.
                    For Each prop As Reflection.PropertyInfo In GetType(CLS_CartaPorteArrendatario_Info).GetProperties()
                        Dim val = prop.GetValue(xfrm.ArrendatarioInfo)
                        prop.SetValue(data, val)
                    Next
                    Me.ArrendatariosGridView.RefreshData()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show($"ArreEditarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected lessee rows after confirmation; an empty selection returns without
    ''' asking.
    ''' </summary>
    Private Sub ArreBorrarSimpleButton_Click(sender As Object, e As EventArgs) Handles ArreBorrarSimpleButton.Click
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            If GetSelectedRows(Me.ArrendatariosGridView).Count <= 0 Then Exit Sub
            If MessageBox.Show("¿Borrar el registro seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                Me.ArrendatariosGridView.DeleteSelectedRows()
            End If
        Catch ex As Exception
            MessageBox.Show($"ArreBorrarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Double-click forwards to the lessee edit button only when the view reports a row under it.
    ''' </summary>
    Private Sub ArrendatariosGridView_DoubleClick(sender As Object, e As EventArgs) Handles ArrendatariosGridView.DoubleClick
        If Not Classes.CLS_Funciones.IsRow(Me.ArrendatariosGridView) Then Exit Sub

        Me.ArreEditarSimpleButton.PerformClick()
    End Sub

#End Region

#Region "Notificados"

    ''' <summary>
    ''' Adds a notified party by appending the dialog's NotificadoInfo to the bound list, then
    ''' refreshing the view.
    ''' </summary>
    Private Sub NotiAgregarSimpleButton_Click(sender As Object, e As EventArgs) Handles NotiAgregarSimpleButton.Click
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Using xfrm As New TransportFigureDialog
                xfrm.FiguraTransporte = eFiguraTransporte.Notificado
                If xfrm.ShowDialog = DialogResult.OK Then
                    ' Relies on the grid being bound to a List(Of CLS_CartaPorteNotificado_Info);
                    ' otherwise the Add fails and the error is shown.
                    Dim lista = TryCast(Me.NotificadosGridView.DataSource, List(Of CLS_CartaPorteNotificado_Info))
                    lista.Add(xfrm.NotificadoInfo)
                    Me.NotificadosGridView.RefreshData()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show($"NotiAgregarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub
    ''' <summary>
    ''' Edits the focused notified-party row on a clone and copies the accepted values back onto the
    ''' original instance.
    ''' </summary>
    Private Sub NotiEditarSimpleButton_Click(sender As Object, e As EventArgs) Handles NotiEditarSimpleButton.Click
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Dim data As CLS_CartaPorteNotificado_Info = TryCast(Me.NotificadosGridView.GetFocusedRow(), CLS_CartaPorteNotificado_Info)
            If data Is Nothing Then Exit Sub

            Using xfrm As New TransportFigureDialog
                xfrm.FiguraTransporte = eFiguraTransporte.Notificado
                xfrm.NotificadoInfo = data.Clone()
                If xfrm.ShowDialog = DialogResult.OK Then
                    For Each prop As Reflection.PropertyInfo In GetType(CLS_CartaPorteNotificado_Info).GetProperties()
                        Dim val = prop.GetValue(xfrm.NotificadoInfo)
                        prop.SetValue(data, val)
                    Next
                    Me.NotificadosGridView.RefreshData()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show($"NotiEditarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected notified-party rows after a Yes/No confirmation.
    ''' </summary>
    Private Sub NotiBorrarSimpleButton_Click(sender As Object, e As EventArgs) Handles NotiBorrarSimpleButton.Click
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            If GetSelectedRows(Me.NotificadosGridView).Count <= 0 Then Exit Sub
            If MessageBox.Show("¿Borrar el registro seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                Me.NotificadosGridView.DeleteSelectedRows()
            End If
        Catch ex As Exception
            MessageBox.Show($"NotiBorrarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Double-click forwards to the notified-party edit button only when IsRow is true.
    ''' </summary>
    Private Sub NotificadosGridViewDoubleClick(sender As Object, e As EventArgs) Handles NotificadosGridView.DoubleClick
        If Not Classes.CLS_Funciones.IsRow(Me.NotificadosGridView) Then Exit Sub

        Me.NotiEditarSimpleButton.PerformClick()
    End Sub

#End Region

#End Region

#Region "UbicacionDestino"

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is attached with AddHandler. Recomputes the
    ''' total distance as the destination control's distance plus the distance of every location of
    ''' type DestinoMercancia. Example: control 100, destinations 40 and 25, plus an origin of 10
    ''' gives 165, because the origin entry is skipped.
    ''' </summary>
    Private Sub DistanciaRecorrida_ValueChanged(sender As Object, e As EventArgs)
        Try
            Dim l_UbicacionInfo_List As List(Of CLS_CartaPorteUbicacion_Info) = TryCast(UbicacionesGridView.DataSource, List(Of CLS_CartaPorteUbicacion_Info))
            Dim DistanciaOrigen = Me.CtrL_UbicacionDestino.GetDistanciaRecorrida
            Dim DistanciaIntermedia = DistanciaOrigen

            ' A missing or empty location list leaves the total equal to the destination control's
            ' own distance.
            If Not (l_UbicacionInfo_List Is Nothing) AndAlso l_UbicacionInfo_List.Count > 0 Then
                For Each UbicacionInfo As CLS_CartaPorteUbicacion_Info In l_UbicacionInfo_List
                    If UbicacionInfo.TipoUbicacion = eTipoUbicacion.DestinoMercancia Then
                        DistanciaIntermedia += UbicacionInfo.DistanciaRecorrida
                    End If
                Next
            End If

            ' Any exception is swallowed without a message, and the spin edit keeps its previous
            ' value.
            Me.TotalDIstanciaRecorridaSpinEdit.Value = DistanciaIntermedia
        Catch ex As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Final save: validates the form, gathers control values, saves the operation as non-draft,
    ''' reports the Id and closes the form.
    ''' </summary>
    Private Sub GuardarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GuardarBarButtonItem.ItemClick
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            ' Moving focus to the ribbon takes it off the active editor, which raises that
            ' editor's Validating and commits its pending value before the form is read.
            Me.RibbonControl.Focus()
            ' An invalid form returns without saving; Finally still re-enables events.
            If Not CBool(Me.FormIsValid()) Then Exit Sub

            ' GetControlsValues must run before Save so that operation_info and cartaporte_info
            ' hold what the user entered.
            GetControlsValues()
            Me.operation_info.IsDraft = False
            Me.operacion_bal.Save(Me.SerieInfo.BookId, Me.operation_info, Me.cartaporte_info)
            ' The Id shown is read from operation_info after Save returns.
            MessageBox.Show($"Operación guardada correctamente: Id ({Me.operation_info.Id})", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Setting DialogResult on a form shown with ShowDialog closes it and hands OK to the
            ' caller.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show($"GuardarBarButtonItem_ItemClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Draft save skips FormIsValid and asks for confirmation instead; otherwise it follows the
    ''' final save, with IsDraft set to True.
    ''' </summary>
    Private Sub GuardarBorradorBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GuardarBorradorBarButtonItem.ItemClick
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Me.RibbonControl.Focus()

            If MessageBox.Show("¿Guardar operación como borrador?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                GetControlsValues()
                Me.operation_info.IsDraft = True
                Me.operacion_bal.Save(Me.SerieInfo.BookId, Me.operation_info, Me.cartaporte_info)
                MessageBox.Show($"Borrador guardado correctamente: Id ({Me.operation_info.Id})", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show($"GuardarBarButtonItem_ItemClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub

#Region "ButtonEdit"

    ''' <summary>
    ''' Generic handler with no Handles clause: opens the catalog help for the sending editor with
    ''' no filter.
    ''' </summary>
    Private Sub ButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Me.ShowHelp(sender, "")
    End Sub
    ''' <summary>
    ''' Stores the row picked in the help on the field info kept in the editor's Tag, without
    ''' copying any values into other controls.
    ''' </summary>
    Private Sub ExpedidoEnButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ExpedidoEnButtonEdit.ButtonClick
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Dim foundRow = Me.ShowHelp_GetData(sender, "")
            Dim finfo = TryCast(ExpedidoEnButtonEdit.Tag, CLS_Field_Info)
            finfo.Tag = foundRow

        Catch ex As Exception
            MessageBox.Show($"ExpedidoEnButtonEdit_ButtonClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub
    ''' <summary>
    ''' Fills the receiver's name, contact and address fields from the row picked in the help, one
    ''' column at a time.
    ''' </summary>
    Private Sub RFCReceptorButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RFCReceptorButtonEdit.ButtonClick
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Dim foundRow = Me.ShowHelp_GetData(sender, "")
            ' A cancelled lookup returns Nothing and leaves every field as it was.
            If Not (foundRow Is Nothing) Then
                ' A missing column throws partway through and is shown in the message box; fields
                ' already assigned keep their new values.
                Me.NombreComercialTextEdit.Text = foundRow.Item("NombreComercial").ToString.Trim
                Me.RazonSocialTextEdit.Text = foundRow.Item("RazonSocial").ToString.Trim
                Me.CorreoTextEdit.Text = foundRow.Item("Email").ToString.Trim
                Me.PaisButtonEdit.Text = foundRow.Item("Pais").ToString.Trim
                Me.CodigoPostalButtonEdit.Text = foundRow.Item("CodigoPostal").ToString.Trim
                Me.EstadoButtonEdit.Text = foundRow.Item("Estado").ToString.Trim
                Me.MunicipioButtonEdit.Text = foundRow.Item("Municipio").ToString.Trim
                Me.LocalidadButtonEdit.Text = foundRow.Item("Localidad").ToString.Trim
                Me.ColoniaButtonEdit.Text = foundRow.Item("Colonia").ToString.Trim
                Me.CalleTextEdit.Text = foundRow.Item("Calle").ToString.Trim
                Me.NumExteriorTextEdit.Text = foundRow.Item("NoExterior").ToString.Trim
                Me.NumInteriorTextEdit.Text = foundRow.Item("NoInterior").ToString.Trim
                ' UsoCFDI is left unchanged when the voucher type is TrasladoIngresos.
                If Not TipoComprobanteinfo.TipoCfd = TypeCFD.TrasladoIngresos Then
                    Me.UsoCFDIButtonEdit.Text = foundRow.Item("UsoCFDI").ToString.Trim
                End If
                Me.NumRegIdTribTextEdit.Text = foundRow.Item("NumRegIdTrib").ToString.Trim
                Me.ResidenciaFiscalButtonEdit.Text = foundRow.Item("ResidenciaFiscal").ToString.Trim

            End If
        Catch ex As Exception
            MessageBox.Show($"RFCReceptorButtonEdit_ButtonClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub
    ''' <summary>
    ''' Each address lookup narrows its catalog by the parent field: postal codes and municipalities
    ''' and localities by state, states by country, colonias by postal code. The parent should be
    ''' filled first; an empty parent yields a filter comparing with ''.
    ''' </summary>
    Private Sub CodigoPostalButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles CodigoPostalButtonEdit.ButtonClick
        Me.ShowHelp(sender, $"Estado = '{Me.EstadoButtonEdit.Text.Trim}'")
    End Sub
    Private Sub EstadoButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles EstadoButtonEdit.ButtonClick
        Me.ShowHelp(sender, $"Pais = '{Me.PaisButtonEdit.Text.Trim}'")
    End Sub
    Private Sub MunicipioButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles MunicipioButtonEdit.ButtonClick
        Me.ShowHelp(sender, $"ESTADO = '{Me.EstadoButtonEdit.Text.Trim}'")
    End Sub
    Private Sub LocalidadButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles LocalidadButtonEdit.ButtonClick
        Me.ShowHelp(sender, $"ESTADO = '{Me.EstadoButtonEdit.Text.Trim}'")
    End Sub
    Private Sub ColoniaButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ColoniaButtonEdit.ButtonClick
        Me.ShowHelp(sender, $"CodigoPostal = '{Me.CodigoPostalButtonEdit.Text.Trim}'")
    End Sub
    ''' <summary>
    ''' Fills the ATF fields from the chosen vehicle. TAPermisoSCT and TMPermisoSCT are handled by
    ''' PermSCTButtonEdit_ButtonClick alone (their permit row has no vehicle columns).
    ''' </summary>
    Private Sub ATFButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ATFButtonEdit.ButtonClick
        If Not Me.bEnableEvents Then
            Exit Sub
        End If
        Me.bEnableEvents = False
        Try
            Dim foundRow = Me.ShowHelp_GetData(sender, "")
            If Not (foundRow Is Nothing) Then
                Me.ATFPermSCTButtonEdit.Text = foundRow.Item("PermisoSCT").ToString.Trim
                Me.ATFNumPermSCTTextEdit.Text = foundRow.Item("NumPermisoSCT").ToString.Trim
                Me.ATFNumPolizaSeguroTextEdit.Text = foundRow.Item("NumPolizaSeguro").ToString.Trim
                Me.ATFNombreAsegTextEdit.Text = foundRow.Item("NombreAseguradora").ToString.Trim
                Me.ATFConfigVehicularButtonEdit.Text = foundRow.Item("ConfigVehicular").ToString.Trim
                Me.ATFPlacaVMTextEdit.Text = foundRow.Item("PlacaVM").ToString.Trim
                ' CDec of the trimmed text throws when the year column is empty or non-numeric;
                ' the Catch reports it after the earlier fields have already been filled.
                Me.ATFAnioModeloSpinEdit.Value = CDec(foundRow.Item("AnioModeloVM").ToString.Trim)
            End If
        Catch ex As Exception
            MessageBox.Show($"ATFButtonEdit_ButtonClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Serves the three permit editors. The catalog is filtered to rows whose CLAVE_TRANSPORTE
    ''' contains the key derived from TipoTransporte. Because the pattern is %key% on both sides, it
    ''' matches anywhere in the column, not only on exact equality.
    ''' </summary>
    Private Sub PermSCTButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ATFPermSCTButtonEdit.ButtonClick,
                                                                                                     TAPermisoSCTButtonEdit.ButtonClick,
                                                                                                     TMPermisoSCTButtonEdit.ButtonClick

        Dim clave = CartaPorteCore.BusinessLayer.Catalogos.CLS_CveTransporte_BAL.GetClaveTransporte(Me.TipoTransporte)
        Me.ShowHelp(sender, $"[CLAVE_TRANSPORTE] like '%{clave}%'")

    End Sub
#End Region

    ''' <summary>
    ''' Generic Validating handler with no Handles clause. Empty text is accepted, and editors
    ''' without a CLS_Field_Info tag are skipped. Otherwise setting e.Cancel keeps focus in the
    ''' editor while its text is not found in the catalog.
    ''' </summary>
    Private Sub ButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Try
            Dim txt As ButtonEdit = DirectCast(sender, ButtonEdit)
            If String.IsNullOrWhiteSpace(txt.Text) Then Exit Sub

            Dim finfo = TryCast(txt.Tag, CLS_Field_Info)
            If finfo Is Nothing Then Exit Sub
            ' Because Cancel blocks focus from leaving, the save handlers' RibbonControl.Focus
            ' cannot move off an editor holding a value that is not in the catalog.
            e.Cancel = Not Classes.CLS_Funciones.ExistsInCatalog(sender)

        Catch ex As Exception
            MessageBox.Show($"ButtonEdit_Validating: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same catalog check as ButtonEdit_Validating, except that a lone "." in the country editor is
    ''' accepted without lookup.
    ''' </summary>
    Private Sub PaisButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PaisButtonEdit.Validating
        Try
            Dim txt As ButtonEdit = DirectCast(sender, ButtonEdit)
            If String.IsNullOrWhiteSpace(txt.Text) Then Exit Sub

            Dim finfo = TryCast(txt.Tag, CLS_Field_Info)
            If finfo Is Nothing Then Exit Sub
            If txt.Text.Trim.Equals(".", StringComparison.OrdinalIgnoreCase) Then Exit Sub
            ' If ExistsInCatalog throws, the message box is shown and Cancel stays False, so focus
            ' is allowed to leave.
            e.Cancel = Not Classes.CLS_Funciones.ExistsInCatalog(sender)
        Catch ex As Exception
            MessageBox.Show($"EstadoButtonEdit_Validating: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
End Namespace
