' Loads an operation and its transport complement, then fills in every missing nested section and
' list so the form's later code never meets a null part. It also serves catalogue lookups for
' button-edit fields, caching unfiltered tables in ds_helps, with bEnableEvents keeping one lookup
' from starting inside another. Line amounts and totals are recomputed from
' operation_info.Detalle, defaults are applied by receipt type, and the location list is built
' from the grid plus the origin and destination controls. LoadOperation must run before
' SetDefaultValues and CalcularTotales, since both use operation_info; ShowHideField and
' AddFieldControl collect controls into the shared FieldsControls list.
#Region "Imports"
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Security
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Classes
Imports LORVAVEX.MINETRA.WinForms.Controles

Imports CartaPorteCore
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General

Imports System.ComponentModel
Imports DevExpress.XtraEditors
#End Region
Namespace Forms
Partial Public Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Declaraciones"


#End Region

#Region "Métodos"
    ''' <summary>
    ''' Leaves operation_info and cartaporte_info fully built, replacing any Nothing returned by the
    ''' data layer with empty objects.
    ''' </summary>
    Private Sub LoadOperation()
        Try
            ' Only a positive id is looked up; zero or a negative id starts a new, empty
            ' operation.
            If OperationId > 0 Then
                operation_info = operacion_bal.GetOperacion(SerieInfo, OperationId)
            Else
                operation_info = New CLS_OperacionInfo
            End If


            ' Covers a lookup that finds nothing for the given id.
            If operation_info Is Nothing Then operation_info = New CLS_OperacionInfo

            'Se actualiza la info de la serie para traer los defaults.
            operation_info.Serie = SerieInfo

            If operation_info.Detalle Is Nothing Then operation_info.Detalle = New List(Of CLS_OperacionDetalleInfo)


            'CartaPorte
            Dim ds_operacion_info As DataSet = operacion_bal.GetOperacionCartaPorteDataSet(SerieInfo.BookId, OperationId)
            ' The complement is read even for a new operation, using whatever OperationId holds; a
            ' Nothing result is replaced just below.
            cartaporte_info = operacion_bal.GetOperacionCartaPorte(ds_operacion_info)
            If cartaporte_info Is Nothing Then cartaporte_info = New CLS_ComplementoCartaPorte_Info

            ' Each nested object is created before its own lists are checked, because the inner
            ' checks dereference it.
            With cartaporte_info
                If .Ubicaciones Is Nothing Then .Ubicaciones = New List(Of CLS_CartaPorteUbicacion_Info)
                If .Mercancias Is Nothing Then .Mercancias = New List(Of CLS_CartaPorteMercancia_Info)
                If .Transporte Is Nothing Then .Transporte = New CLS_ComplementoCartaPorte_Info.CLS_TipoTransporte_Info
                With .Transporte
                    If .AutotransporteFederal Is Nothing Then .AutotransporteFederal = New CLS_CartaPorteAutoTransporteFederal_Info
                    If .AutotransporteFederal.Remolques Is Nothing Then .AutotransporteFederal.Remolques = New List(Of CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info)
                    If .TransporteMaritimo Is Nothing Then .TransporteMaritimo = New CLS_CartaPorteTransporteMaritimo_Info
                    If .TransporteMaritimo.Contenedores Is Nothing Then .TransporteMaritimo.Contenedores = New List(Of CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info)
                    If .TransporteAereo Is Nothing Then .TransporteAereo = New CLS_CartaPorteTransporteAereo_Info
                    If .TransporteFerroviario Is Nothing Then .TransporteFerroviario = New CLS_CartaPorteTransporteFerroviario_Info
                    If .TransporteFerroviario.Carros Is Nothing Then .TransporteFerroviario.Carros = New List(Of CLS_CartaPorteTransporteFerroviarioCarro_Info)
                    If .TransporteFerroviario.DerechosDePaso Is Nothing Then .TransporteFerroviario.DerechosDePaso = New List(Of CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info)
                End With
                If .FiguraTransporte Is Nothing Then .FiguraTransporte = New CLS_ComplementoCartaPorte_Info.CLS_FiguraTransporte_Info
                With .FiguraTransporte
                    If .Operadores Is Nothing Then .Operadores = New List(Of CLS_CartaPorteOperador_Info)
                    If .Propietarios Is Nothing Then .Propietarios = New List(Of CLS_CartaPortePropietario_Info)
                    If .Arrendatarios Is Nothing Then .Arrendatarios = New List(Of CLS_CartaPorteArrendatario_Info)
                    If .Notificados Is Nothing Then .Notificados = New List(Of CLS_CartaPorteNotificado_Info)
                End With
            End With

        Catch ex As Exception
            ' Only the message is kept, prefixed with the method name; no inner exception is
            ' attached here, unlike in CalcularTotales.
            Throw New Exception(String.Format("LoadOperation: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Returns the selected row handles with group rows skipped, so callers get only data rows; an
    ''' empty selection gives an empty list.
    ''' </summary>
    Private Function GetSelectedRows(gv As DevExpress.XtraGrid.Views.Grid.GridView) As List(Of Integer)

        Dim selected_rows As New List(Of Integer)
        For Each intIndexRow In gv.GetSelectedRows

            If gv.IsGroupRow(intIndexRow) Then Continue For

            selected_rows.Add(intIndexRow)
        Next

        Return selected_rows

    End Function
    Private Sub ShowHelp(ByVal sender As Object, ByVal filter As String)

        ' bEnableEvents works as a reentrancy guard: while a lookup is open, further triggers
        ' return at once, and Finally restores the flag even after an error.
        If Not bEnableEvents Then
            Exit Sub
        Else
            bEnableEvents = False
        End If

        Try

            ShowHelp_GetData(sender, filter)

        Catch ex As Exception
            ' Lookup errors are shown to the user here and do not reach the caller.
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            bEnableEvents = True
        End Try


    End Sub
    ''' <summary>
    ''' The sender must be a ButtonEdit whose Tag holds a CLS_Field_Info with a help catalogue, as
    ''' AddFieldControl sets it. Otherwise the cast or the Nothing tag throws, and the error is
    ''' rewrapped.
    ''' </summary>
    Private Function ShowHelp_GetData(ByVal sender As Object, ByVal filter As String) As DataRow
        Try

            Dim ctl_help As ButtonEdit = CType(sender, ButtonEdit)

            Dim ctl_help_tag = TryCast(ctl_help.Tag, CLS_Field_Info)
            Dim help_table = GetHelpTable(ctl_help_tag.HelpBookName, filter)


            ' The control's current text is passed in as the starting value. When a row is picked,
            ' its key field is written back into the control.
            Dim row_selected = Classes.CLS_Funciones.ShowHelp(ctl_help_tag.HelpBookName, help_table, ctl_help.Text)

            If Not IsNothing(row_selected) Then
                ctl_help.Text = row_selected(ctl_help_tag.HelpKeyFieldName)
            End If

            Return row_selected

        Catch ex As Exception
            Throw New Exception(String.Format("ShowHelp: {0}", ex.Message))
        End Try

    End Function
    Private Function GetHelpTable(ByVal catalogo As String, ByVal filter As String) As DataTable
        ' The help cache is created on first use.
        If ds_helps Is Nothing Then
            ds_helps = New DataSet("Ayudas")
        End If
        ' A non-blank filter fetches the catalogue again and returns that result without caching
        ' it, so a later blank-filter call for the same catalogue gets the full table.
        If Not String.IsNullOrWhiteSpace(filter) Then Return CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
        ' The lookup is by table name, so the cache only hits when the fetched table is named
        ' after the catalogue.
        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        Else
            Dim help_table = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ds_helps.Tables.Add(help_table)
            Return help_table
        End If
    End Function
    ''' <summary>
    ''' Works only when the concepts grid is bound to a list of details, but it sums
    ''' operation_info.Detalle, not that list. Example: Cantidad 2, ValorUnitario 50 gives Importe
    ''' 100; with DescuentoImporte 10 and IvaPorciento 16, IvaImporte is (100-10)*16/100 = 14.4, so
    ''' the total is 100-10+14.4 = 104.4.
    ''' </summary>
    Private Sub CalcularTotales()


        Try

            Dim operation_details_list As List(Of CLS_OperacionDetalleInfo) = TryCast(ConceptosGridView.DataSource, List(Of CLS_OperacionDetalleInfo))
            If Not operation_details_list Is Nothing Then
                Dim subtotal As Decimal
                Dim descuento As Decimal
                Dim iva As Decimal
                Dim total As Decimal

                For Each fila In operation_info.Detalle

                    With fila
                        .Importe = .Cantidad * .ValorUnitario
                        ' VAT is charged on the amount after discount, not on the gross amount.
                        .IvaImporte = ((.Importe - .DescuentoImporte) * .IvaPorciento) / 100
                        subtotal += .Importe
                        descuento += .DescuentoImporte
                        iva += .IvaImporte
                    End With
                Next

                ' The accumulators start at zero, so an empty detail list shows zero in every
                ' total.
                total = subtotal - descuento + iva

                SubtotalTextEdit.Text = subtotal
                DescuentoTextEdit.Text = descuento
                IVACalculadoTextEdit.Text = iva
                TotalAPagarTextEdit.Text = total


            End If

        Catch ex As Exception
            Throw New Exception(String.Format("CalcularTotales: {0}", ex.Message), ex)
        End Try
    End Sub
    ''' <summary>
    ''' The receipt type comes from the series' operation type, so SerieInfo must already be set.
    ''' </summary>
    Private Sub SetDefaultValues()
        TipoComprobanteinfo = (New CLS_TipoComprobanteBAL).GetTipoComprobante(SerieInfo.OperationType)

        Select Case TipoComprobanteinfo.TipoCfd
            ' Invoices keep whatever values were loaded.
            Case TypeCFD.Factura


            ' For this type the payment-related inputs are locked, the totals are zeroed, and
            ' fixed currency and use codes are forced onto the operation.
            Case TypeCFD.CartaPorte

                CondPagoTextEdit.Enabled = False
                MetodoPagoButtonEdit.Enabled = False
                FormaPagoButtonEdit.Enabled = False
                MonedaButtonEdit.Enabled = False
                NumOrdenTextEdit.Enabled = False
                UsoCFDIButtonEdit.Enabled = False
                operation_info.Subtotal = 0
                operation_info.GranTotal = 0

                operation_info.Moneda = "XXX"
                operation_info.UsoCFDI = "P01"


        End Select
    End Sub
    ''' <summary>
    ''' Grid rows are replaced by their Clone results. Origin and then destination are appended at
    ''' the end, since both Add and Insert at Count append. Two grid rows give four items: the two
    ''' clones, then origin at index 2 and destination at index 3.
    ''' </summary>
    Private Function GetUbicaciones() As List(Of CLS_CartaPorteUbicacion_Info)
        Dim ubicaciones As List(Of CLS_CartaPorteUbicacion_Info) = TryCast(UbicacionesGridControl.DataSource, List(Of CLS_CartaPorteUbicacion_Info))
        If ubicaciones IsNot Nothing Then
            ubicaciones = (From ubicacion As CLS_CartaPorteUbicacion_Info In ubicaciones
                           Select ubicacion.Clone).Cast(Of CLS_CartaPorteUbicacion_Info).ToList
        End If
        Dim origen = CtrL_UbicacionOrigen.GetControlsValues
        Dim destino = CtrL_UbicacionDestino.GetControlsValues
        ' With no bound grid list, the result holds only origin and destination.
        If ubicaciones Is Nothing Then ubicaciones = New List(Of CLS_CartaPorteUbicacion_Info)
        ubicaciones.Add(origen.Clone)
        ubicaciones.Insert(ubicaciones.Count, destino.Clone)

        Return ubicaciones
    End Function
    Private Function GetEntradaSalida() As CLS_Enumeradores.eEntradaSalidaMercancia
        ' Indexes 0 and 1 map to entry and exit; any other index, such as -1 with nothing
        ' selected, gives Ninguno.
        Select Case EntradaSalidaComboBoxEdit.SelectedIndex
            Case 0 'Entrada
                Return CLS_Enumeradores.eEntradaSalidaMercancia.Entrada
            Case 1 'Salida
                Return CLS_Enumeradores.eEntradaSalidaMercancia.Salida
            Case Else
                Return CLS_Enumeradores.eEntradaSalidaMercancia.Ninguno
        End Select
    End Function
    Private Sub ShowHideField(item As DevExpress.XtraLayout.LayoutControlItem, fieldname As String, section As CLS_Enumeradores.eCartaPorteSeccion)
        ' Field rules are fetched once and reused for later calls.
        If CamposCartaPorte Is Nothing Then CamposCartaPorte = operacion_bal.GetCamposCartaPorte
        Classes.CLS_Funciones.ShowHideField(TipoTransporte, CamposCartaPorte, item, fieldname, section)
        If FieldsControls Is Nothing Then FieldsControls = New List(Of Control)
        ' The control is added on every call, so calling this twice for one item lists its control
        ' twice.
        FieldsControls.Add(item.Control)
    End Sub
    ''' <summary>
    ''' Overload for fields that have no lookup catalogue.
    ''' </summary>
    Private Function AddFieldControl(item As DevExpress.XtraLayout.LayoutControlItem, fieldname As String, description As String, type_mandatory As CLS_Enumeradores.eTipoObligacion) As CLS_Field_Info
        Return AddFieldControl(item, fieldname, description, Nothing, Nothing, type_mandatory)
    End Function
    Private Function AddFieldControl(item As DevExpress.XtraLayout.LayoutControlItem, fieldname As String, description As String, help_bookname As String, help_fieldname As String, type_mandatory As CLS_Enumeradores.eTipoObligacion) As CLS_Field_Info
        Dim field_control = item.Control
        Dim field = New CLS_Field_Info(Nothing, fieldname, type_mandatory)
        field.Description = description
        ' Lookup data is stored only when both the catalogue and key names are non-blank, and both
        ' are trimmed.
        If Not String.IsNullOrWhiteSpace(help_bookname) AndAlso Not String.IsNullOrWhiteSpace(help_fieldname) Then
            field.HelpBookName = help_bookname.Trim
            field.HelpKeyFieldName = help_fieldname.Trim
        End If
        ' This replaces any earlier Tag; ShowHelp_GetData reads the field info back from it.
        field_control.Tag = field
        If FieldsControls Is Nothing Then FieldsControls = New List(Of Control)
        FieldsControls.Add(field_control)
        Return field
    End Function


#End Region

End Class
End Namespace
