' Sets up and runs the form that captures one goods item of a carta porte: which fields show and
' are mandatory, loading and saving the item's data, validating it, and looking up catalogue
' values. SetupCapture runs ShowHideField for every layout item, which loads the field catalogue
' once into CamposCartaPorte and collects each editor in FieldsControls for FormIsValid to pass to
' VerifyHelpsValues. SetControlsValues copies MercanciaInfo into the editors and GetControlsValues
' writes them back into that same object, so the first must run before the second. ShowHelp uses
' bEnableEvents to block re-entry and reads catalogues through GetHelpTable, which caches full
' tables in ds_helps.
Option Strict On

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.WinForms
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System.Data
Imports CartaPorte.Classes.CLS_Funciones
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils
Imports CartaPorteCore.General.CLS_Enumeradores
Imports CartaPorteCore.EntityObjects


Namespace Forms
Partial Public Class CartaPorteForm2
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Propiedades y variables"

#End Region

#Region "Controles"

#End Region

#Region "Setup"

    ''' <summary>
    ''' Every visibility decision comes from ShowHideField; the explicit Visibility settings further
    ''' down run after it, so they override its result for those items. Meant to run once: a second
    ''' call would add a second Enabled binding to the same properties and append every editor to
    ''' FieldsControls again.
    ''' </summary>
    Private Sub SetupCapture()

        ' Failures are rethrown with the method name in front and the original exception kept as
        ' InnerException. The three bindings make the hazardous-material editors follow the check
        ' box's Checked value, so they stay disabled until it is ticked.
        Try
            'Seccion para asociar un control con otro
            ClaveMaterialPeligrosoButtonEdit.DataBindings.Add(New Binding("Enabled", MaterialPeligrosoCheckEdit, "Checked"))
            EmbalajeButtonEdit.DataBindings.Add(New Binding("Enabled", MaterialPeligrosoCheckEdit, "Checked"))
            DescripcionEmbalajeTextEdit.DataBindings.Add(New Binding("Enabled", MaterialPeligrosoCheckEdit, "Checked"))

            ' BeginUpdate holds back layout recalculation while many items change. The Finally
            ' makes sure EndUpdate runs even if a call throws, so the layout is never left
            ' suspended.
            LayoutControl1.BeginUpdate()
            Try

            'Detalles de la mercancia
            'Mostrar elementos por sección
            'Setting the visibility
            'Bienes transportados
            ShowHideField(BienesTranspLayoutControlItem, "BienesTransp", eCartaPorteSeccion.BienesTransp)
            ShowHideField(ClaveSTCCLayoutControlItem, "ClaveSTCC", eCartaPorteSeccion.BienesTransp)
            ShowHideField(DescripcionLayoutControlItem, "Descripcion", eCartaPorteSeccion.BienesTransp)
            ShowHideField(CantidadLayoutControlItem, "Cantidad", eCartaPorteSeccion.BienesTransp)
            ShowHideField(ClaveUnidadLayoutControlItem, "ClaveUnidad", eCartaPorteSeccion.BienesTransp)
            ShowHideField(UnidadLayoutControlItem, "Unidad", eCartaPorteSeccion.BienesTransp)
            ShowHideField(DimensionesLayoutControlItem, "Dimensiones", eCartaPorteSeccion.BienesTransp)
            ShowHideField(MaterialPeligrosoLayoutControlItem, "MaterialPeligroso", eCartaPorteSeccion.BienesTransp)
            ' The second argument is the field name as it appears in CamposCartaPorte, not the
            ' control name. For example, "CveMaterialPeligroso" and "DescripEmbalaje" differ from
            ' their item names, so changing either string affects the catalogue lookup.
            ShowHideField(ClaveMaterialPeligrosoLayoutControlItem, "CveMaterialPeligroso", eCartaPorteSeccion.BienesTransp)
            ShowHideField(EmbalajeLayoutControlItem, "Embalaje", eCartaPorteSeccion.BienesTransp)
            ShowHideField(DescripcionEmbalajeLayoutControlItem, "DescripEmbalaje", eCartaPorteSeccion.BienesTransp)
            ShowHideField(PesoEnKgLayoutControlItem, "PesoEnKg", eCartaPorteSeccion.BienesTransp)
            ShowHideField(ValorMercanciaLayoutControlItem, "ValorMercancia", eCartaPorteSeccion.BienesTransp)
            ShowHideField(MonedaLayoutControlItem, "Moneda", eCartaPorteSeccion.BienesTransp)
            ShowHideField(FraccionArancelariaLayoutControlItem, "FraccionArancelaria", eCartaPorteSeccion.BienesTransp)
            ShowHideField(UUIDComercioExtLayoutControlItem, "UUIDComercioExt", eCartaPorteSeccion.BienesTransp)

            'Detalle mercancia
            ShowHideField(UnidadPesoLayoutControlItem, "UnidadPeso", eCartaPorteSeccion.DetalleMercancia)
            ShowHideField(PesoBrutoLayoutControlItem, "PesoBruto", eCartaPorteSeccion.DetalleMercancia)
            ShowHideField(PesoNetoLayoutControlItem, "PesoNeto", eCartaPorteSeccion.DetalleMercancia)
            ShowHideField(PesoTaraLayoutControlItem, "PesoTara", eCartaPorteSeccion.DetalleMercancia)
            ShowHideField(NumPiezasLayoutControlItem, "NumPiezas", eCartaPorteSeccion.DetalleMercancia)

            ' Mandatory status is set only after the visibility pass.
            ChangeFieldTypeMandatory(BienesTranspLayoutControlItem, eTipoObligacion.Obligatorio)
            ChangeFieldTypeMandatory(CantidadLayoutControlItem, eTipoObligacion.Obligatorio)
            ChangeFieldTypeMandatory(ClaveUnidadLayoutControlItem, eTipoObligacion.Obligatorio)


            ' For maritime, passenger and rail transport, Moneda and ValorMercancia are shown
            ' whatever the visibility pass decided, and are marked allowed but not required.
            If TipoTransporte = eTipoTransporte.Maritimo OrElse TipoTransporte = eTipoTransporte.PASAJEROS OrElse TipoTransporte = eTipoTransporte.FerroViario Then
                'These field must be only visible but not mandatory
                MonedaLayoutControlItem.Visibility = LayoutVisibility.Always
                ChangeFieldTypeMandatory(MonedaLayoutControlItem, eTipoObligacion.PermitidoNoRequerido)
                ValorMercanciaLayoutControlItem.Visibility = LayoutVisibility.Always
                ChangeFieldTypeMandatory(ValorMercanciaLayoutControlItem, eTipoObligacion.PermitidoNoRequerido)
            End If

            ' These three are marked mandatory in every case. FormIsValid still checks the
            ' hazardous pair only when the check box is ticked, and FraccionArancelaria only for
            ' international transport.
            ChangeFieldTypeMandatory(ClaveMaterialPeligrosoLayoutControlItem, eTipoObligacion.Obligatorio)
            ChangeFieldTypeMandatory(EmbalajeLayoutControlItem, eTipoObligacion.Obligatorio)
            ChangeFieldTypeMandatory(FraccionArancelariaLayoutControlItem, eTipoObligacion.Obligatorio)

            ' The foreign-trade UUID is mandatory only for incoming goods. For other directions it
            ' keeps whatever status the visibility pass gave it.
            If EntradaSalida = eEntradaSalidaMercancia.Entrada Then
                ChangeFieldTypeMandatory(UUIDComercioExtLayoutControlItem, eTipoObligacion.Obligatorio)
            End If


            ' The detail group is shown only for passenger transport; otherwise it keeps its
            ' designed visibility. FormIsValid checks the detail fields under the same condition.
            If TipoTransporte = eTipoTransporte.PASAJEROS Then
                DetallesLayoutControlGroup.Visibility = LayoutVisibility.Always
            End If


            'Comercio exterior
            If TransporteInternacional Then
                ' For international transport, the UUID item is shown for Entrada and hidden
                ' otherwise, overriding the visibility pass. For domestic transport this block
                ' leaves both the group and the item untouched.
                ComercioExteriorLayoutControlGroup.Visibility = LayoutVisibility.Always
                If EntradaSalida = eEntradaSalidaMercancia.Entrada Then
                    UUIDComercioExtLayoutControlItem.Visibility = LayoutVisibility.Always
                Else
                    UUIDComercioExtLayoutControlItem.Visibility = LayoutVisibility.Never
                End If
            End If

            Finally
                LayoutControl1.EndUpdate()
            End Try

        Catch ex As Exception
            Throw New Exception(String.Format("SetupCapture: {0}", ex.Message), ex)
        End Try

    End Sub

    ''' <summary>
    ''' If MercanciaInfo is Nothing, an empty object is created first, so the editors show defaults
    ''' and GetControlsValues has an object to write into.
    ''' </summary>
    Private Sub SetControlsValues()
        Try
            If MercanciaInfo Is Nothing Then
                MercanciaInfo = New CLS_CartaPorteMercancia_Info()
            End If

            With MercanciaInfo
                'Bienes transportados
                BienesTransportadosButtonEdit.Text = .BienesTransportados
                ClaveSTCCButtonEdit.Text = .ClaveSTCC
                DescripcionTextEdit.Text = .Descripcion
                CantidadSpinEdit.Value = .Cantidad
                ClaveUnidadButtonEdit.Text = .ClaveUnidad
                UnidadTextEdit.Text = .Unidad
                DimensionesTextEdit.Text = .Dimensiones
                PesoEnKgSpinEdit.Value = .PesoEnKg
                MonedaButtonEdit.Text = .Moneda
                ValorMercanciaSpinEdit.Value = .ValorMercancia
                MaterialPeligrosoCheckEdit.Checked = .MaterialPeligroso
                ClaveMaterialPeligrosoButtonEdit.Text = .CveMaterialPeligroso
                EmbalajeButtonEdit.Text = .Embalaje
                DescripcionEmbalajeTextEdit.Text = .DescripcionEmbalaje
                FraccionArancelariaButtonEdit.Text = .FraccionArancelaria
                UUIDComercioExtTextEdit.Text = .UUIDComercioExterior

                'Detalle Mercancia
                If .DetalleMercancia IsNot Nothing Then
                    UnidadPesoButtonEdit.Text = .DetalleMercancia.UnidadPeso
                    PesoBrutoSpinEdit.Value = .DetalleMercancia.PesoBruto
                    PesoNetoSpinEdit.Value = .DetalleMercancia.PesoNeto
                    PesoTaraSpinEdit.Value = .DetalleMercancia.PesoTara
                    NumPiezasSpinEdit.Value = .DetalleMercancia.NumPiezas
                End If

                ' The grid is bound to the list instance itself, so rows edited in the grid change
                ' MercanciaInfo's list directly. An empty list is created first so the grid has a
                ' typed source to add rows to.
                If .CantidadesTransportadas Is Nothing Then
                    .CantidadesTransportadas = New List(Of CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info)
                End If
                CantidadTransportaGridControl.DataSource = .CantidadesTransportadas


            End With

        Catch ex As Exception
            ' Only the message is carried over here; the original exception is not attached.
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Requires MercanciaInfo to be set, normally by SetControlsValues. If it is Nothing, the With
    ''' block throws and the error surfaces with only its message.
    ''' </summary>
    Private Sub GetControlsValues()
        Try

            With MercanciaInfo
                .BienesTransportados = BienesTransportadosButtonEdit.Text
                .ClaveSTCC = ClaveSTCCButtonEdit.Text
                .Descripcion = DescripcionTextEdit.Text
                .Cantidad = CantidadSpinEdit.Value
                .ClaveUnidad = ClaveUnidadButtonEdit.Text
                .Unidad = UnidadTextEdit.Text
                .Dimensiones = DimensionesTextEdit.Text
                .PesoEnKg = PesoEnKgSpinEdit.Value
                .Moneda = MonedaButtonEdit.Text
                .ValorMercancia = ValorMercanciaSpinEdit.Value
                .MaterialPeligroso = MaterialPeligrosoCheckEdit.Checked
                .CveMaterialPeligroso = ClaveMaterialPeligrosoButtonEdit.Text
                .Embalaje = EmbalajeButtonEdit.Text
                .DescripcionEmbalaje = DescripcionEmbalajeTextEdit.Text
                .FraccionArancelaria = FraccionArancelariaButtonEdit.Text
                .UUIDComercioExterior = UUIDComercioExtTextEdit.Text

                ' DetalleMercancia is always created here, so after a save it is never Nothing.
                ' This holds even when the detail group was hidden, in which case it holds
                ' whatever the hidden editors contain.
                If .DetalleMercancia Is Nothing Then
                    .DetalleMercancia = New CLS_CartaPorteMercancia_Info.CLS_DetalleMercancia_Info
                End If

                With .DetalleMercancia
                    .UnidadPeso = UnidadPesoButtonEdit.Text
                    .PesoBruto = PesoBrutoSpinEdit.Value
                    .PesoNeto = PesoNetoSpinEdit.Value
                    .PesoTara = PesoTaraSpinEdit.Value
                    .NumPiezas = NumPiezasSpinEdit.Value
                End With

                ' TryCast returns Nothing if DataSource was replaced by anything other than this
                ' list type, and that Nothing is stored in CantidadesTransportadas.
                .CantidadesTransportadas = TryCast(CantidadTransportaGridControl.DataSource, List(Of CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info))

            End With

        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' The results of the check calls are never read. False comes only from an exception, whose
    ''' message is shown to the user, so checking stops at the first failure and the order of the
    ''' calls decides which message appears.
    ''' </summary>
    Private Function FormIsValid() As Boolean

        Try
            ' ValidationConstraints.None validates every child control, including hidden and
            ' disabled ones, so pending editor input is committed before the checks read it.
            ValidateChildren(ValidationConstraints.None)

            ' Receives every editor collected by ShowHideField, whether or not its item ended up
            ' visible.
            VerifyHelpsValues(FieldsControls)

            'Bienes transportados
            FieldIsValid(BienesTranspLayoutControlItem)
            FieldIsValid(ClaveUnidadLayoutControlItem)
            FieldIsValid(CantidadLayoutControlItem)
            FieldIsValid(PesoEnKgLayoutControlItem)
            ' The extra arguments supply a custom message; {0} is filled with the field's name.
            FieldIsValid(DimensionesLayoutControlItem, True, "El formato del campo [{0}] no es correcto, debe registrar la longitud, la altura y la anchura en centímetros(cm) o en pulgadas(plg) separados dichos valores por una diagonal. Ejemplo: 30/40/30cm")
            FieldIsValid(ClaveSTCCLayoutControlItem)
            FieldIsValid(DescripcionLayoutControlItem)
            FieldIsValid(UnidadLayoutControlItem)

            ' Matches the Enabled bindings: the hazardous-material fields are checked only while
            ' they can be edited.
            If MaterialPeligrosoCheckEdit.Checked Then
                FieldIsValid(ClaveMaterialPeligrosoLayoutControlItem)
                FieldIsValid(EmbalajeLayoutControlItem)
                FieldIsValid(DescripcionEmbalajeLayoutControlItem)
            End If

            FieldIsValid(ValorMercanciaLayoutControlItem)
            FieldIsValid(MonedaLayoutControlItem)

            ' FraccionArancelaria is checked only for international transport, and the UUID only
            ' when the goods are also incoming.
            If TransporteInternacional Then
                FieldIsValid(FraccionArancelariaLayoutControlItem)
                If EntradaSalida = eEntradaSalidaMercancia.Entrada Then
                    FieldIsValid(UUIDComercioExtLayoutControlItem, True, "El valor del campo [{0}] no es válido.")
                End If
            End If

            If TipoTransporte = eTipoTransporte.PASAJEROS Then
                FieldIsValid(UnidadPesoLayoutControlItem)
                FieldIsValid(PesoBrutoLayoutControlItem)
                FieldIsValid(PesoNetoLayoutControlItem)
                FieldIsValid(PesoTaraLayoutControlItem)
                FieldIsValid(NumPiezasLayoutControlItem)
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the handles of the selected data rows, leaving out group rows, in the order the view
    ''' reports them. The list is empty when nothing is selected.
    ''' </summary>
    Private Function GetSelectedRows(ByVal gv As GridView) As List(Of Integer)
        Dim result As New List(Of Integer)
        For Each rowHandle As Integer In gv.GetSelectedRows()
            If Not gv.IsGroupRow(rowHandle) Then
                result.Add(rowHandle)
            End If
        Next rowHandle

        Return result
    End Function

#End Region

#Region "Catalogos SAT"

    ''' <summary>
    ''' bEnableEvents works as a re-entry guard: while a help window is open, calls triggered by
    ''' events such as the Text change are ignored. Finally turns the flag back on even after an
    ''' error, which is shown as a warning instead of being thrown.
    ''' </summary>
    Private Sub ShowHelp(ByVal sender As Object, ByVal filter As String)

        If bEnableEvents Then
            bEnableEvents = False
            Try
                ShowHelp_GetData(sender, filter)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The sender must be a ButtonEdit whose Tag holds a CLS_Field_Info. Otherwise CartaPorteField
    ''' is Nothing, the next line throws, and the error comes back wrapped. Returns the chosen row,
    ''' or Nothing when no row is picked.
    ''' </summary>
    Private Function ShowHelp_GetData(ByVal sender As Object, ByVal filter As String) As DataRow
        Try
            Dim controlEdit As ButtonEdit = CType(sender, ButtonEdit)
            Dim CartaPorteField As CLS_Field_Info = TryCast(controlEdit.Tag, CartaPorteCore.EntityObjects.CLS_Field_Info)

            Dim dt = GetHelpTable(CartaPorteField.HelpBookName, filter)
            Dim dRow = CartaPorte.Classes.CLS_Funciones.ShowHelp(CartaPorteField.HelpBookName, dt, controlEdit.Text)
            If dRow IsNot Nothing Then
                ' Only the catalogue key column is copied into the editor; the rest of the row
                ' reaches the caller only through the return value.
                controlEdit.Text = CStr(dRow(CartaPorteField.HelpKeyFieldName))
            End If
            Return dRow
        Catch ex As Exception
            Throw New Exception(String.Format("ShowHelp: {0}", ex.Message))
        End Try
    End Function


    ''' <summary>
    ''' Catalogue tables are cached in ds_helps by name. A non-blank filter loads the filtered rows
    ''' without caching them. A blank filter reuses the cached full table, or loads and caches it
    ''' when none is cached.
    ''' </summary>
    Public Function GetHelpTable(ByVal catalogo As String, ByVal filter As String) As DataTable

        If ds_helps Is Nothing Then
            ds_helps = New DataSet("Ayudas")
        End If
        ' Filtered results are never cached, so a search does not replace the cached full table.
        If Not String.IsNullOrWhiteSpace(filter) Then Return CartaPorteCore.BusinessLayer.CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)

        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        Else
            ' Tables.Contains looks tables up by TableName. The cache only hits on later calls if
            ' the returned table carries catalogo as its name.
            Dim dt = CartaPorteCore.BusinessLayer.CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ds_helps.Tables.Add(dt)
            Return dt
        End If

    End Function

#End Region

#Region "Common methods"

    ''' <summary>
    ''' CamposCartaPorte is loaded only on the first call and then shared by all later calls. The
    ''' actual show or hide decision is made by CLS_Funciones.ShowHideField from TipoTransporte and
    ''' the section.
    ''' </summary>
    Public Sub ShowHideField(ByVal item As LayoutControlItem, ByVal fieldname As String, ByVal section As eCartaPorteSeccion)

        'Show hide field
        If CamposCartaPorte Is Nothing Then
            Dim bn = New CartaPorteCore.BusinessLayer.CLS_OperacionCartaPorte_BAL()
            CamposCartaPorte = bn.GetCamposCartaPorte()
        End If

        CartaPorte.Classes.CLS_Funciones.ShowHideField(TipoTransporte, CamposCartaPorte, item, fieldname, section)

        If FieldsControls Is Nothing Then
            FieldsControls = New List(Of Control)
        End If

        ' The editor is added on every call, visible or not, so calling this twice for one item
        ' lists its control twice.
        FieldsControls.Add(item.Control)

    End Sub

#End Region

End Class
End Namespace
