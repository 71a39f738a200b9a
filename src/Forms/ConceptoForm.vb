' Dialog that captures one concept line (product keys, description, unit, quantity, unit price,
' discount and VAT) and reads and writes it through a CLS_OperacionDetalleInfo supplied by the
' caller. On load, each field's layout item gets a CLS_Field_Info tag holding its name, mandatory
' type and optional catalog. On first activation the info object's values are copied into the
' editors. The three key editors open catalog pickers whose tables are cached in ds_helps. Accept
' validates every tagged control, recomputes the amounts, copies the editors back into the same
' info object and closes with OK.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports System.ComponentModel
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports CartaPorteCore
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General
Imports CartaPorteCore.General.CLS_Enumeradores
Imports CartaPorteCore.BusinessLayer

Namespace Forms
Public Class ConceptoForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm


#Region " Private Fields "
    ''' <summary>
    ''' Controls tagged by AddFieldControl, in registration order; built lazily on the first
    ''' AddFieldControl call, so it is empty until SetupCapture runs from Load.
    ''' </summary>
    Private FieldsControls As List(Of Control)
#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Object edited in place: SetControlsValues creates it when the caller passes Nothing, and on
    ''' OK it holds the captured values the caller reads back.
    ''' </summary>
    Public Property ConceptoInfo As CLS_OperacionDetalleInfo
    ''' <summary>
    ''' Catalog tables keyed by catalog name. A caller may assign an existing DataSet so that
    ''' catalogs already loaded are reused instead of fetched again.
    ''' </summary>
    Public Property ds_helps As DataSet
#End Region

#Region " Events "
    'Control de la forma
    Private Sub ConceptoForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The status bar shows the form's Name so that messages can be traced to this dialog.
            FormNameBarStaticItem.Caption = Me.Name
            SetupCapture()

        Catch ex As Exception
            MessageBox.Show(String.Format("xCPC210010_Load: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ConceptoForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Controls are filled only on the first activation, after Load has tagged them; later
        ' activations keep whatever the user has typed.
        If bStart Then
            bStart = False
            Try
                SetControlsValues()

            Catch ex As Exception
                MessageBox.Show(String.Format("xCPC210010_Activated: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    'Controles de la forma
    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick
        ' The flag keeps the handler from running again while a validation or message box is still
        ' open, and the Finally block always clears it.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                If FormIsValid() Then
                    GetControlsValues()

                    ' Setting DialogResult closes the modal dialog; when FormIsValid fails it
                    ' already showed its message and the form stays open.
                    Me.DialogResult = DialogResult.OK
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("BorrarSimpleButton_Click: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

#End Region

#Region " PasteControls "
    ''' <summary>
    ''' Recomputes both amounts whenever any input spin changes. Example: Cantidad 2 × ValorUnitario
    ''' 50 = Importe 100; with Descuento 10 and 16 percent VAT, IvaImporte = (100 − 10) × 16 / 100 =
    ''' 14.4. The discount lowers only the VAT base, not Importe, and any exception is swallowed,
    ''' leaving the previous amounts.
    ''' </summary>
    Private Sub IVAImporteSpinEdit_EditValueChanged(sender As Object, e As EventArgs) Handles CantidadSpinEdit.EditValueChanged, _
                                                                                              ValorUnitarioSpinEdit.EditValueChanged, _
                                                                                              DescuentoSpinEdit.EditValueChanged, _
                                                                                              IVAPorcientoSpinEdit.EditValueChanged
        Try
            With ConceptoInfo
                ImporteSpinEdit.Value = CantidadSpinEdit.Value * ValorUnitarioSpinEdit.Value
                IVAImporteSpinEdit.Value = ((ImporteSpinEdit.Value - DescuentoSpinEdit.Value) * IVAPorcientoSpinEdit.Value) / 100

            End With

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The product picker writes the product key into this editor, then copies the product's SAT
    ''' keys, description and unit into the other editors.
    ''' </summary>
    Private Sub ClaveProductoButtonEdit_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ClaveProductoButtonEdit.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                'Obtiene la ventana de ayuda
                Dim sel_row As DataRow = ShowHelp_GetData(sender, "")
                'Si existe un registro seleccionado, recupera sus datos
                If sel_row IsNot Nothing Then
                    Me.ClaveProdServButtonEdit.Text = sel_row("ClaveProdServ").ToString.Trim
                    Me.DescripcionTextEdit.Text = sel_row("Descripcion").ToString.Trim
                    Me.ClaveUnidadButtonEdit.Text = sel_row("ClaveUnidad").ToString.Trim
                    Me.MedidaTextEdit.Text = sel_row("Medida").ToString.Trim
                    ' Discount and unit price are copied only when the catalog row has them, so
                    ' existing values survive a DBNull. Setting them fires the amount
                    ' recalculation.
                    If Not IsDBNull(sel_row("Descuento")) Then
                        Me.DescuentoSpinEdit.Value = CDec(sel_row("Descuento").ToString.Trim)
                    End If
                    If Not IsDBNull(sel_row("ValorUnitario")) Then
                        Me.ValorUnitarioSpinEdit.Value = CDec(sel_row("ValorUnitario").ToString.Trim)
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("ClaveProductoButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only the description is taken from the chosen product/service row; ShowHelp_GetData has
    ''' already set the key text.
    ''' </summary>
    Private Sub ClaveProdServButtonEdit_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ClaveProdServButtonEdit.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                'Obtiene la ventana de ayuda
                Dim sel_row As DataRow = ShowHelp_GetData(sender, "")
                'Si existe un registro seleccionado, recupera sus datos
                If sel_row IsNot Nothing Then
                    Me.DescripcionTextEdit.Text = sel_row("Descripcion").ToString.Trim
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("ClaveProdServButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub
    ''' <summary>
    ''' The chosen unit row's Nombre column becomes the Medida text.
    ''' </summary>
    Private Sub ClaveUnidadButtonEdit_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ClaveUnidadButtonEdit.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                'Obtiene la ventana de ayuda
                Dim sel_row As DataRow = ShowHelp_GetData(sender, "")
                'Si existe un registro seleccionado, recupera sus datos
                If sel_row IsNot Nothing Then
                    Me.MedidaTextEdit.Text = sel_row("Nombre").ToString.Trim

                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("ClaveUnidadButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A non-blank key must exist in the catalog named in the control's tag; setting e.Cancel keeps
    ''' focus in the editor. Blank text and untagged controls always pass here; mandatory checks
    ''' happen in FormIsValid.
    ''' </summary>
    Private Sub ButtonEdit_Validating(sender As Object, e As CancelEventArgs) Handles ClaveProductoButtonEdit.Validating, _
                                                                                        ClaveProdServButtonEdit.Validating, _
                                                                                        ClaveUnidadButtonEdit.Validating
        Try
            Dim te As ButtonEdit = DirectCast(sender, ButtonEdit)
            If Not String.IsNullOrWhiteSpace(te.Text) Then
                Dim field_info As CLS_Field_Info = TryCast(te.Tag, CLS_Field_Info)

                If field_info IsNot Nothing Then
                    e.Cancel = Not Classes.CLS_Funciones.ExistsInCatalog(sender)

                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("ButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region " Methods/Functions "
    ''' <summary>
    ''' Registers 11 fields. The three key fields carry a catalog name and use "Clave" as the key
    ''' column returned by the picker. Only those three and Cantidad are marked Obligatoria.
    ''' </summary>
    Private Sub SetupCapture()
        AddFieldControl(ClaveProductoLayoutControlItem, "ClaveProducto", "Clave de Producto", "eProduct", "Clave", eTipoObligacion.Obligatoria)
        AddFieldControl(DescripcionLayoutControlItem, "Descripcion", "Descripción", eTipoObligacion.OpcionalSinValor)
        AddFieldControl(ClaveProdServLayoutControlItem, "ClaveProdServ", "Clave Prod/Serv", "CFDIClaveProdServ", "Clave", eTipoObligacion.Obligatoria)
        AddFieldControl(ClaveUnidadLayoutControlItem, "ClaveUnidad", "Clave Unidad", "CFDIClaveUnidad", "Clave", eTipoObligacion.Obligatoria)
        AddFieldControl(MedidaLayoutControlItem, "Medida", "Medida", eTipoObligacion.OpcionalSinValor)
        AddFieldControl(CantidadLayoutControlItem, "Cantidad", "Cantidad", eTipoObligacion.Obligatoria)
        AddFieldControl(ValorUnitarioLayoutControlItem, "ValorUnitario", "Valor Unitario", eTipoObligacion.OpcionalSinValor)
        AddFieldControl(DescuentoLayoutControlItem, "Descuento", "Descuento", eTipoObligacion.OpcionalSinValor)
        AddFieldControl(IvaPorcientoLayoutControlItem, "IvaPorciento", "IVA Porciento", eTipoObligacion.OpcionalSinValor)
        AddFieldControl(IvaImporteLayoutControlItem, "IvaImporte", "IVA Importe", eTipoObligacion.OpcionalSinValor)
        AddFieldControl(ImporteLayoutControlItem, "Importe", "Importe", eTipoObligacion.OpcionalSinValor)

    End Sub

    ''' <summary>
    ''' Field mapping differs from editor names: Identificacion goes to the product key, Unidades to
    ''' Medida and DescuentoImporte to Descuento. Importe and IvaImporte are not loaded; the
    ''' recalculation handler derives them as the spins change.
    ''' </summary>
    Private Sub SetControlsValues()
        Try
            'Carga los valores en los controles
            If ConceptoInfo Is Nothing Then
                ConceptoInfo = New CLS_OperacionDetalleInfo
            End If
            With ConceptoInfo
                ClaveProductoButtonEdit.Text = .Identificacion
                ClaveProdServButtonEdit.Text = .ClaveProdServ
                DescripcionTextEdit.Text = .Descripcion
                ClaveUnidadButtonEdit.Text = .ClaveUnidad
                MedidaTextEdit.Text = .Unidades
                ' Cantidad is set through Text and read back with CDec of Text in
                ' GetControlsValues, so both sides must stay text-based.
                CantidadSpinEdit.Text = CStr(.Cantidad)
                ValorUnitarioSpinEdit.Value = .ValorUnitario
                DescuentoSpinEdit.Value = .DescuentoImporte
                IVAPorcientoSpinEdit.Value = .IvaPorciento

            End With
        Catch ex As Exception
            ' Errors are rethrown with the method name as a prefix; the Activated handler shows
            ' them.
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message))
        End Try
    End Sub

    Private Sub GetControlsValues()
        Try
            'Obtiene los valores de los controles
            With ConceptoInfo
                ' Calling the handler directly recomputes both amounts from the current inputs
                ' before they are stored, even if no change event fired.
                IVAImporteSpinEdit_EditValueChanged(Nothing, Nothing)
                .Identificacion = ClaveProductoButtonEdit.Text.Trim
                .ClaveProdServ = ClaveProdServButtonEdit.Text.Trim
                .Descripcion = DescripcionTextEdit.Text.Trim
                .ClaveUnidad = ClaveUnidadButtonEdit.Text.Trim
                .Unidades = MedidaTextEdit.Text.Trim
                .Cantidad = CDec(CantidadSpinEdit.Text.Trim)
                .ValorUnitario = ValorUnitarioSpinEdit.Value
                .DescuentoImporte = DescuentoSpinEdit.Value
                .IvaPorciento = IVAPorcientoSpinEdit.Value
                .IvaImporte = IVAImporteSpinEdit.Value
                .Importe = ImporteSpinEdit.Value

            End With
        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Validity is signalled only by exceptions: ValidateChildren runs every Validating handler,
    ''' and the help and field checks are expected to throw with a user-facing message. Their return
    ''' values are ignored, so reaching the end means True, and any exception's message is shown and
    ''' yields False.
    ''' </summary>
    Private Function FormIsValid() As Boolean
        Try
            Me.ValidateChildren(ValidationConstraints.None)
            Classes.CLS_Funciones.VerifyHelpsValues(FieldsControls)

            Classes.CLS_Funciones.FieldIsValid(ClaveProductoLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(DescripcionLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(ClaveProdServLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(ClaveUnidadLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(MedidaLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(CantidadLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(ValorUnitarioLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(DescuentoLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(IvaPorcientoLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(IvaImporteLayoutControlItem)
            Classes.CLS_Funciones.FieldIsValid(ImporteLayoutControlItem)

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the grid's selected row handles with group rows removed, so only data rows remain.
    ''' </summary>
    Private Function GetSelectedRows(ByVal gv As GridView) As List(Of Integer)
        Dim listOfSelectedRows As New List(Of Integer)()
        Dim selection() As Integer = gv.GetSelectedRows()
        For Each selectionItem As Integer In selection
            If Not gv.IsGroupRow(selectionItem) Then
                listOfSelectedRows.Add(selectionItem)
            End If
        Next selectionItem
        Return listOfSelectedRows
    End Function

#End Region

#Region " Helps "
    ''' <summary>
    ''' Opens the picker under the same reentrancy flag as the button handlers and discards the
    ''' selected row.
    ''' </summary>
    Private Sub ShowHelp(sender As Object, filter As String)
        If bEnableEvents Then
            bEnableEvents = False
            Try
                'Obtiene la ventana de ayuda
                ShowHelp_GetData(sender, filter)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads the control's tag to find the catalog and key column, loads that catalog's table and
    ''' opens the picker seeded with the current text. When a row is chosen, its key column is
    ''' written back into the editor; the row, or Nothing on cancel, is returned to the caller.
    ''' </summary>
    Private Function ShowHelp_GetData(sender As Object, ByVal filter As String) As DataRow
        Try
            'Obtiene la ventana de ayuda
            Dim be As ButtonEdit = DirectCast(sender, ButtonEdit)
            Dim info As CLS_Field_Info = TryCast(be.Tag, CLS_Field_Info)

            Dim dt As DataTable = GetHelpTable(info.HelpBookName, filter)
            Dim sel_row As DataRow = Classes.CLS_Funciones.ShowHelp(info.HelpBookName, dt, be.Text)
            'Si existe un registro seleccionado, recupera sus datos
            If sel_row IsNot Nothing Then
                be.Text = CStr(sel_row(info.HelpKeyFieldName))
            End If

            Return sel_row

        Catch ex As Exception
            ' The "ShowHelp:" prefix is joined to the caller's own prefix, so the message shows
            ' the call path.
            Throw New Exception(String.Format("ShowHelp: {0}", ex.Message))
        End Try
    End Function

#End Region

#Region " Helper Functions "
    ''' <summary>
    ''' Returns a cached table when no filter is given. A non-blank filter drops the cached table so
    ''' the catalog is fetched again with that filter, and the filtered result then replaces the
    ''' cache entry. The button handlers pass an empty filter, so each catalog is fetched at most
    ''' once per DataSet.
    ''' </summary>
    Public Function GetHelpTable(ByVal catalogo As String, ByVal filter As String) As DataTable
        If ds_helps Is Nothing Then
            ds_helps = New DataSet("Ayudas")
        End If
        If ds_helps.Tables.Contains(catalogo) AndAlso Not String.IsNullOrWhiteSpace(filter) Then
            ds_helps.Tables.Remove(catalogo)
        End If

        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        Else
            Dim dt As DataTable = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ds_helps.Tables.Add(dt)

            Return dt
        End If
    End Function
    ''' <summary>
    ''' Overload for fields without a catalog: both help names are Nothing, so no HelpBookName or
    ''' HelpKeyFieldName is set on the tag.
    ''' </summary>
    Private Function AddFieldControl(item As LayoutControlItem, ByVal fieldname As String, ByVal description As String, ByVal type_mandatory As eTipoObligacion) As CLS_Field_Info
        Return AddFieldControl(item, fieldname, description, Nothing, Nothing, type_mandatory)
    End Function

    ''' <summary>
    ''' Tags the layout item's editor with a new CLS_Field_Info for the concept section, adds the
    ''' editor to FieldsControls and colours the caption by mandatory type. Catalog names are stored
    ''' trimmed, and only when both are non-blank.
    ''' </summary>
    Private Function AddFieldControl(item As LayoutControlItem, ByVal fieldname As String, ByVal description As String, ByVal help_bookname As String, ByVal help_fieldname As String, ByVal type_mandatory As eTipoObligacion) As CLS_Field_Info
        'Recupera el control
        Dim item_control As Control = item.Control

        'Crea el tag del control
        Dim field_info As New CLS_Field_Info(eCartaPorteSeccion.OperacionConceptoSeccion, fieldname, type_mandatory)
        field_info.Description = description
        If Not String.IsNullOrWhiteSpace(help_bookname) AndAlso Not String.IsNullOrWhiteSpace(help_fieldname) Then
            field_info.HelpBookName = help_bookname.Trim
            field_info.HelpKeyFieldName = help_fieldname.Trim

        End If

        'Lo agrega al control
        item_control.Tag = field_info

        'Agrega el control a una lista para despues validar sus valores antes de cerrar la forma
        If FieldsControls Is Nothing Then
            FieldsControls = New List(Of Control)
        End If
        ' The list keeps the order of the SetupCapture calls and is passed to VerifyHelpsValues in
        ' FormIsValid.
        FieldsControls.Add(item_control)

        'Establece el color del texto 
        If field_info.TipoObligacion = eTipoObligacion.Obligatoria Then
            ' Mandatory fields get a dark red caption, and every other obligation type gets black.
            item.AppearanceItemCaption.ForeColor = Color.FromArgb(192, 0, 0)
        ElseIf field_info.TipoObligacion = eTipoObligacion.OpcionalSinValor Then
            item.AppearanceItemCaption.ForeColor = Color.Black
        Else
            item.AppearanceItemCaption.ForeColor = Color.Black

        End If

        Return field_info
    End Function
#End Region

End Class
End Namespace
