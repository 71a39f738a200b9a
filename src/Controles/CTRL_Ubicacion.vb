' Captures one stop of a Carta Porte (origin or destination): the sender or recipient's identity,
' station data, date/time, distance travelled and address, with lookup buttons that fill fields
' from catalogs. The host must set TipoUbicacion, TipoTransporte, UbicacionIntermedia and
' TransporteInternacional before Load, because SetupCapture reads them to relabel the layout and
' show or hide fields. SetControlsValues loads an entity into the editors, and GetControlsValues
' writes the editors back into that same instance. ControlIsValid runs the validation. Catalog
' tables are cached in ds_helps. The bEnableEvents flag keeps lookup handlers from nesting.
' CheckMandatoryTipoEstacion is re-run from several paths, both adjusting the station-type field
' and reporting whether it applies.
Option Explicit On

Imports CartaPorteCore
Imports CartaPorteCore.Catalogos
Imports System.Text.RegularExpressions
Imports CartaPorteCore.AutoComplete
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.BusinessLayer.Catalogos

Namespace Controles
Public Class CTRL_Ubicacion
    ''' <summary>
    ''' Reentrancy guard for the lookup handlers: each handler clears it before opening a help
    ''' window and restores it in a Finally, so a click arriving while one lookup is open does
    ''' nothing. ShowHelp_GetData does not check it itself; its callers do.
    ''' </summary>
    Private bEnableEvents As Boolean = True
    ''' <summary>
    ''' Entity last given to SetControlsValues. GetControlsValues overwrites only the properties it
    ''' lists on this instance and returns it, so any property this control does not set keeps the
    ''' value it arrived with.
    ''' </summary>
    Private m_ubicacion_info As CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info
    Private m_TransporteInternacional As Boolean
    ''' <summary>
    ''' Field configuration list. It is loaded on the first ShowHideField call and reused for every
    ''' later call on this instance.
    ''' </summary>
    Private CamposCartaPorte As List(Of CLS_Field_Info)
    ''' <summary>
    ''' Every control passed through ShowHideField, handed to VerifyHelpsValues in ControlIsValid.
    ''' It stays Nothing until SetupCapture runs, and each SetupCapture call appends again, so a
    ''' second call adds the same controls twice.
    ''' </summary>
    Private FieldsControls As List(Of System.Windows.Forms.Control)
    ''' <summary>
    ''' Raised on every change of the distance spin editor, with that editor as sender, so the host
    ''' can recompute totals.
    ''' </summary>
    Public Event OnDistanciaChanged As EventHandler
    Public Property TipoUbicacion As CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion
    Public Property UbicacionIntermedia As Boolean
    ''' <summary>
    ''' Cache of catalog tables keyed by table name. The host may supply a shared DataSet; otherwise
    ''' GetHelpTable creates one on first use.
    ''' </summary>
    Public Property ds_helps As System.Data.DataSet
    Public Property TipoTransporte As CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte
    ''' <summary>
    ''' The setter re-runs CheckMandatoryTipoEstacion so the station-type field follows the new
    ''' value immediately, not only at the next Load or country change.
    ''' </summary>
    Public Property TransporteInternacional() As Boolean
        Get
            Return m_TransporteInternacional
        End Get
        Set(ByVal value As Boolean)
            m_TransporteInternacional = value
            CheckMandatoryTipoEstacion()
        End Set
    End Property

    ''' <summary>
    ''' Errors during setup are only shown as a warning, so the control still appears, with whatever
    ''' layout state was reached.
    ''' </summary>
    Private Sub CTRL_Ubicacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetupCapture()
        Catch ex As Exception
            MessageBox.Show(String.Format("CTRL_Ubicacion_Load: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#Region "EVENTOS"
    ''' <summary>
    ''' For international transport, station type is enabled only when the country is MEX, so each
    ''' country edit must re-evaluate it.
    ''' </summary>
    Private Sub PaisButtonEdit_EditValueChanged(sender As Object, e As EventArgs) Handles PaisButtonEdit.EditValueChanged
        CheckMandatoryTipoEstacion()
    End Sub

    Private Sub DistanciaRecorridaSpinEdit_EditValueChanged(sender As Object, e As EventArgs) Handles DistanciaRecorridaSpinEdit.EditValueChanged
        RaiseEvent OnDistanciaChanged(sender, New EventArgs())
    End Sub

    ''' <summary>
    ''' Picks a saved location from the catalog bound to the ID editor and copies its identity,
    ''' station and address columns into the editors. The returned row must contain every column
    ''' read below; a missing column raises an exception that is caught and shown as a warning, and
    ''' the fields already copied keep their new values.
    ''' </summary>
    Private Sub IDUbicacionButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles IDUbicacionButtonEdit.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    Dim remitente As System.Data.DataRow
                    ' An empty filter lets GetHelpTable reuse a cached copy of the catalog if one
                    ' exists.
                    remitente = ShowHelp_GetData(sender, String.Empty)
                    If remitente IsNot Nothing Then
                        Me.RFCButtonEdit.Text = remitente("RFC").ToString
                        Me.NombreTextEdit.Text = remitente("Nombre").ToString
                        Me.NumRegIdTribTextEdit.Text = remitente("NumRegIdTrib").ToString
                        Me.ResidenciaFiscalButtonEdit.Text = remitente("ResidenciaFiscal").ToString
                        Me.NumEstacionButtonEdit.Text = remitente("NumEstacion").ToString
                        Me.NombreEstacionTextEdit.Text = remitente("NombreEstacion").ToString
                        Me.TipoEstacionButtonEdit.Text = remitente("TipoEstacion").ToString
                        Me.PaisButtonEdit.Text = remitente("Pais").ToString
                        Me.EstadoButtonEdit.Text = remitente("Estado").ToString
                        Me.CodigoPostalButtonEdit.Text = remitente("CodigoPostal").ToString
                        Me.MunicipioButtonEdit.Text = remitente("Municipio").ToString
                        Me.LocalidadButtonEdit.Text = remitente("Localidad").ToString
                        Me.ColoniaButtonEdit.Text = remitente("Colonia").ToString
                        Me.CalleTextEdit.Text = remitente("Calle").ToString
                        Me.NumExteriorTextEdit.Text = remitente("NumeroExterior").ToString
                        Me.NumInteriorTextEdit.Text = remitente("NumeroInterior").ToString
                        Me.ReferenciaTextEdit.Text = remitente("Referencia").ToString
                    End If
                Catch ex As Exception
                    MessageBox.Show(String.Format("NumEstacionButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub
    Private Sub RFCButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RFCButtonEdit.ButtonClick

    End Sub

    ''' <summary>
    ''' Station lookup restricted to the transport key for the current TipoTransporte. For example,
    ''' a key K yields the filter "[CLAVE_TRANSPORTE] = 'K'". Because the filter is non-empty,
    ''' GetHelpTable drops any cached copy and reloads the catalog on every click. On a pick, the
    ''' station name is taken from the row's DESCRIPCION column.
    ''' </summary>
    Private Sub NumEstacionButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles NumEstacionButtonEdit.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    Dim values As String = CLS_CveTransporte_BAL.GetClaveTransporte(TipoTransporte)
                    Dim cclave_r As DataRow = ShowHelp_GetData(sender, String.Format("[{0}] = '{1}'", "CLAVE_TRANSPORTE", values))
                    If cclave_r IsNot Nothing Then
                        Me.NombreEstacionTextEdit.Text = CStr(cclave_r("DESCRIPCION"))
                    End If
                Catch ex As Exception
                    MessageBox.Show(String.Format("NumEstacionButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for the plain catalog buttons. GetFilter narrows each list by its parent
    ''' field; for example, Colonia lists only entries of the typed postal code. Fields without a
    ''' rule get the whole catalog.
    ''' </summary>
    Private Sub ButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ResidenciaFiscalButtonEdit.ButtonClick,
        PaisButtonEdit.ButtonClick, EstadoButtonEdit.ButtonClick, MunicipioButtonEdit.ButtonClick, LocalidadButtonEdit.ButtonClick, ColoniaButtonEdit.ButtonClick, CodigoPostalButtonEdit.ButtonClick, TipoEstacionButtonEdit.ButtonClick
        ShowHelp(sender, GetFilter(sender))
    End Sub

    ''' <summary>
    ''' A non-empty editor whose Tag carries field info must match an entry in its catalog,
    ''' otherwise e.Cancel holds focus there. Empty text and untagged editors always pass. Errors
    ''' are shown, and the cancel flag stays unchanged.
    ''' </summary>
    Private Sub ButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles PaisButtonEdit.Validating, IDUbicacionButtonEdit.Validating,
         TipoEstacionButtonEdit.Validating, ResidenciaFiscalButtonEdit.Validating, NumEstacionButtonEdit.Validating

        Try
            Dim edicion As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
            If Not String.IsNullOrWhiteSpace(edicion.Text) Then
                Dim info_obj As CartaPorteCore.EntityObjects.CLS_Field_Info = TryCast(edicion.Tag, CartaPorteCore.EntityObjects.CLS_Field_Info)
                If info_obj IsNot Nothing Then
                    e.Cancel = Not CartaPorte.Classes.CLS_Funciones.ExistsInCatalog(sender)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("ButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Address editors are checked against their catalogs only when the country is MEX, and with
    ''' the same parent filter used by the lookup. For example, a Municipio must exist under the
    ''' Estado typed above it.
    ''' </summary>
    Private Sub DomicilioButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles EstadoButtonEdit.Validating, MunicipioButtonEdit.Validating,
        LocalidadButtonEdit.Validating, ColoniaButtonEdit.Validating, CodigoPostalButtonEdit.Validating
        Try
            Dim edicion As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
            If Not String.IsNullOrWhiteSpace(edicion.Text) Then
                Dim info_obj As CartaPorteCore.EntityObjects.CLS_Field_Info = TryCast(edicion.Tag, CartaPorteCore.EntityObjects.CLS_Field_Info)
                If info_obj IsNot Nothing Then
                    ' For any other country, the handler leaves e.Cancel False, so foreign
                    ' addresses are accepted as free text.
                    If Not Me.PaisButtonEdit.Text.Trim.Equals("MEX", StringComparison.OrdinalIgnoreCase) Then Exit Sub
                    Dim filter_sql As New System.Text.StringBuilder
                    filter_sql.Append(GetFilter(sender))
                    e.Cancel = Not CartaPorte.Classes.CLS_Funciones.ExistsInCatalog(sender, filter_sql)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("ButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

#End Region

#Region "CONTROL"
    ''' <summary>
    ''' Relabels the layout for origin or destination, applies the field catalog to every item, then
    ''' forces the fixed rules. BeginUpdate is paired with EndUpdate in the Finally, so an exception
    ''' cannot leave the layout frozen.
    ''' </summary>
    Public Sub SetupCapture()
        Me.LayoutControl1.BeginUpdate()
        Try

        ' Default for new captures; SetControlsValues later replaces it with the entity's date.
        Me.FechaHoraDateEdit.DateTime = Now()
        Dim origen As Boolean = False
        ' A TipoUbicacion other than ORIGEN or DESTINO keeps the designer labels, and because
        ' origen stays False it is configured with the destination sections.
        Select Case Me.TipoUbicacion
            Case CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.ORIGEN
                origen = True
                Me.IDUbicacionLayoutControlItem.Text = "ID Origen (OR)"
                Me.RFCLayoutControlItem.Text = "RFC del Remitente"
                Me.NombreLayoutControlItem.Text = "Nombre del Remitente"
                Me.FechaHoraLayoutControlItem.Text = "Fecha/Hora Salida"
                Me.ExtranjeroCheckEdit.Text = "¿Remitente extranjero?"
            Case CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.DESTINO
                origen = False
                Me.IDUbicacionLayoutControlItem.Text = "ID Destino (DE)"
                Me.RFCLayoutControlItem.Text = "RFC del Destinatario"
                Me.NombreLayoutControlItem.Text = "Nombre del Destinatario"
                Me.FechaHoraLayoutControlItem.Text = "Fecha/Hora llegada"
                Me.ExtranjeroCheckEdit.Text = "¿Destinatario extranjero?"
        End Select

        ' Section Ubicacion_1 holds fields common to both stops, Ubicacion_2 holds origin fields,
        ' Ubicacion_3 holds destination fields and Ubicacion_4 holds the address. The same layout
        ' item is mapped to differently named fields depending on the side, e.g. IDOrigen or
        ' IDDestino.
        ShowHideField(Me.TipoEstacionLayoutControlItem, "TipoEstacion", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_1)
        ShowHideField(Me.DistanciaRecorridaLayoutControlItem, "DistanciaRecorrida", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_1)
        If origen Then
            ShowHideField(Me.IDUbicacionLayoutControlItem, "IDOrigen", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
            ShowHideField(Me.RFCLayoutControlItem, "RFCRemitente", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
            ShowHideField(Me.NombreLayoutControlItem, "NombreRemitente", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
            ShowHideField(Me.NumRegIdTribLayoutControlItem, "NumRegIdTrib", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
            ShowHideField(Me.ResidenciaFiscalLayoutControlItem, "ResidenciaFiscal", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
            ShowHideField(Me.NumEstacionLayoutControlItem, "NumEstacion", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
            ShowHideField(Me.NombreEstacionLayoutControlItem, "NombreEstacion", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
            ShowHideField(Me.NavegacionTraficoLayoutControlItem, "NavegacionTrafico", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
            ShowHideField(Me.FechaHoraLayoutControlItem, "FechaHoraSalida", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_2)
        Else
            ShowHideField(Me.IDUbicacionLayoutControlItem, "IDDestino", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
            ShowHideField(Me.RFCLayoutControlItem, "RFCDestinatario", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
            ShowHideField(Me.NombreLayoutControlItem, "NombreDestinatario", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
            ShowHideField(Me.NumRegIdTribLayoutControlItem, "NumRegIdTrib", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
            ShowHideField(Me.ResidenciaFiscalLayoutControlItem, "ResidenciaFiscal", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
            ShowHideField(Me.NumEstacionLayoutControlItem, "NumEstacion", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
            ShowHideField(Me.NombreEstacionLayoutControlItem, "NombreEstacion", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
            ShowHideField(Me.NavegacionTraficoLayoutControlItem, "NavegacionTrafico", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
            ShowHideField(Me.FechaHoraLayoutControlItem, "FechaHoraProgLlegada", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_3)
        End If
        ShowHideField(Me.CalleLayoutControlItem, "Calle", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.NumeroExteriorLayoutControlItem, "NumeroExterior", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.NumeroInteriorLayoutControlItem, "NumeroInterior", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.ColoniaLayoutControlItem, "Colonia", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.LocalidadLayoutControlItem, "Localidad", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.ReferenciaLayoutControlItem, "Referencia", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.MunicipioLayoutControlItem, "Municipio", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.EstadoLayoutControlItem, "Estado", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.PaisLayoutControlItem, "Pais", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)
        ShowHideField(Me.CodigoPostalLayoutControlItem, "CodigoPostal", CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion.Ubicacion_4)

        ' These four identity items are marked required whatever the catalog decided just above.
        CartaPorte.Classes.CLS_Funciones.ChangeFieldTypeMandatory(Me.IDUbicacionLayoutControlItem, eTipoObligacion.Requerido)
        CartaPorte.Classes.CLS_Funciones.ChangeFieldTypeMandatory(Me.RFCLayoutControlItem, eTipoObligacion.Requerido)
        CartaPorte.Classes.CLS_Funciones.ChangeFieldTypeMandatory(Me.NumRegIdTribLayoutControlItem, eTipoObligacion.Requerido)
        CartaPorte.Classes.CLS_Funciones.ChangeFieldTypeMandatory(Me.ResidenciaFiscalLayoutControlItem, eTipoObligacion.Requerido)

        ' An origin has no distance travelled, so the item is marked not applicable and hidden.
        ' This runs after ShowHideField so it overrides the catalog result.
        If origen Then
            CartaPorte.Classes.CLS_Funciones.ChangeFieldTypeMandatory(Me.DistanciaRecorridaLayoutControlItem, eTipoObligacion.Nulo)
            Me.DistanciaRecorridaLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' The RFC editor loses its lookup button, so the RFC can only be typed.
        Me.RFCButtonEdit.Properties.Buttons.Clear()
        ' Run last because it may hide or disable the station-type item that ShowHideField
        ' configured above.
        CheckMandatoryTipoEstacion()

        Finally
        Me.LayoutControl1.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Loads an entity into the editors. Nothing is replaced by a new entity stamped with the
    ''' current time. The instance is kept so GetControlsValues can write back into it.
    ''' </summary>
    Public Sub SetControlsValues(ubicacion_info As CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info)
        Try
            If ubicacion_info Is Nothing Then
                ubicacion_info = New CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info
                ubicacion_info.FechaHora = Now()
            End If
            m_ubicacion_info = ubicacion_info
            With ubicacion_info
                ' Keeps only the digits of the ID, e.g. "OR000123" becomes "000123", and null or
                ' blank becomes "". GetControlsValues stores the editor text as is, so the prefix
                ' does not come back.
                Me.IDUbicacionButtonEdit.Text = New Regex("[^0-9]").Replace(If(String.IsNullOrWhiteSpace(.IDUbicacion), "", .IDUbicacion), "")
                Me.ExtranjeroCheckEdit.Checked = .Extranjero
                Me.RFCButtonEdit.Text = .RFC
                Me.NombreTextEdit.Text = .Nombre
                Me.NumRegIdTribTextEdit.Text = .NumRegIdTrib
                Me.ResidenciaFiscalButtonEdit.Text = .ResidenciaFiscal
                Me.NumEstacionButtonEdit.Text = .NumEstacion

                Me.NombreEstacionTextEdit.Text = .NombreEstacion
                Me.FechaHoraDateEdit.DateTime = .FechaHora

                ' Index 0 is Altura and 1 is Cabotaje; any other value clears the selection. This
                ' order must match the combo items and the reverse mapping in GetControlsValues.
                Select Case .NavegacionTrafico
                    Case CartaPorteCore.General.CLS_Enumeradores.eNavegacionTrafico.Altura
                        Me.NavegacionTraficoComboBoxEdit.SelectedIndex = 0
                    Case CartaPorteCore.General.CLS_Enumeradores.eNavegacionTrafico.Cabotaje
                        Me.NavegacionTraficoComboBoxEdit.SelectedIndex = 1
                    Case Else
                        Me.NavegacionTraficoComboBoxEdit.SelectedIndex = -1
                End Select

                Me.TipoEstacionButtonEdit.Text = .TipoEstacion
                Me.DistanciaRecorridaSpinEdit.Value = .DistanciaRecorrida
                ' With no address object, the address editors keep whatever text they already had.
                If .Domicilio IsNot Nothing Then
                    With .Domicilio
                        Me.PaisButtonEdit.Text = .Pais
                        Me.CodigoPostalButtonEdit.Text = .CodigoPostal
                        Me.EstadoButtonEdit.Text = .Estado
                        Me.MunicipioButtonEdit.Text = .Municipio
                        Me.LocalidadButtonEdit.Text = .Localidad
                        Me.ColoniaButtonEdit.Text = .Colonia
                        Me.CalleTextEdit.Text = .Calle
                        Me.NumInteriorTextEdit.Text = .NumeroInterior
                        Me.NumExteriorTextEdit.Text = .NumeroExterior
                        Me.ReferenciaTextEdit.Text = .Referencia
                    End With
                End If

            End With
        Catch ex As Exception
            ' The message is prefixed with the method name and the original is kept as the inner
            ' exception.
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the editors into the stored entity, creating one if SetControlsValues was never
    ''' called, and returns that same instance. The station-type step calls
    ''' CheckMandatoryTipoEstacion, so reading values can also change the UI state.
    ''' </summary>
    Public Function GetControlsValues() As CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info
        Try
            If m_ubicacion_info Is Nothing Then m_ubicacion_info = New CartaPorteCore.EntityObjects.CLS_CartaPorteUbicacion_Info
            m_ubicacion_info.TipoUbicacion = Me.TipoUbicacion
            With m_ubicacion_info
                ' Unlike the other text fields, the ID is not trimmed.
                .IDUbicacion = Me.IDUbicacionButtonEdit.Text
                .TipoUbicacion = Me.TipoUbicacion
                .Intermedio = Me.UbicacionIntermedia
                .Extranjero = Me.ExtranjeroCheckEdit.Checked
                ' Only one identity set is kept. A foreign party gets an empty RFC and keeps the
                ' tax ID and residence; a domestic one gets the reverse. Text left in the disabled
                ' editors is discarded.
                If .Extranjero Then
                    .RFC = String.Empty
                    .NumRegIdTrib = Me.NumRegIdTribTextEdit.Text.Trim()
                    .ResidenciaFiscal = Me.ResidenciaFiscalButtonEdit.Text.Trim()
                Else
                    .RFC = Me.RFCButtonEdit.Text.Trim()
                    .NumRegIdTrib = String.Empty
                    .ResidenciaFiscal = String.Empty
                End If
                .Nombre = Me.NombreTextEdit.Text.Trim()
                .NumEstacion = Me.NumEstacionButtonEdit.Text.Trim()

                .NombreEstacion = Me.NombreEstacionTextEdit.Text.Trim()
                .FechaHora = Me.FechaHoraDateEdit.DateTime

                ' Reverse of the mapping in SetControlsValues; no selection (-1) or any other
                ' index becomes Nulo.
                Select Case Me.NavegacionTraficoComboBoxEdit.SelectedIndex
                    Case 0
                        .NavegacionTrafico = CartaPorteCore.General.CLS_Enumeradores.eNavegacionTrafico.Altura
                    Case 1
                        .NavegacionTrafico = CartaPorteCore.General.CLS_Enumeradores.eNavegacionTrafico.Cabotaje
                    Case Else
                        .NavegacionTrafico = CartaPorteCore.General.CLS_Enumeradores.eNavegacionTrafico.Nulo
                End Select

                ' Station type is empty when it does not apply, the fixed code "02" for an
                ' intermediate stop, and otherwise the typed value. For example, domestic
                ' Terrestre with "01" typed gives "01", while international with country "USA"
                ' gives "".
                If CheckMandatoryTipoEstacion() Then
                    If EsOrigenDestinoIntermedio() Then
                        .TipoEstacion = "02"
                    Else
                        .TipoEstacion = Me.TipoEstacionButtonEdit.Text.Trim()
                    End If
                Else
                    .TipoEstacion = String.Empty
                End If

                .DistanciaRecorrida = Me.DistanciaRecorridaSpinEdit.Value
                ' Ensures Domicilio is never Nothing on the returned entity.
                If .Domicilio Is Nothing Then .Domicilio = New CartaPorteCore.EntityObjects.CLS_Domicilio_Info
                With .Domicilio
                    .Pais = Me.PaisButtonEdit.Text.Trim()
                    .CodigoPostal = Me.CodigoPostalButtonEdit.Text.Trim()
                    .Estado = Me.EstadoButtonEdit.Text.Trim()
                    .Municipio = Me.MunicipioButtonEdit.Text.Trim()
                    .Localidad = Me.LocalidadButtonEdit.Text.Trim()
                    .Colonia = Me.ColoniaButtonEdit.Text.Trim()
                    .Calle = Me.CalleTextEdit.Text.Trim()
                    .NumeroInterior = Me.NumInteriorTextEdit.Text.Trim()
                    .NumeroExterior = Me.NumExteriorTextEdit.Text.Trim()
                    .Referencia = Me.ReferenciaTextEdit.Text.Trim()
                End With
            End With
            Return m_ubicacion_info
        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message), ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs a lookup for the generic buttons. ShowHelp_GetData already writes the chosen key into
    ''' the editor, so the returned row is not needed here.
    ''' </summary>
    Private Sub ShowHelp(sender As Object, filter As String)
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    Dim info_r As DataRow
                    info_r = ShowHelp_GetData(sender, filter)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The sender must be a ButtonEdit whose Tag is a CLS_Field_Info; otherwise info_obj is Nothing
    ''' and the resulting error is rethrown with a "ShowHelp:" prefix. The current editor text is
    ''' passed to the help window, and when a row comes back, its key column replaces the editor
    ''' text. The row is returned, or Nothing when none is chosen.
    ''' </summary>
    Private Function ShowHelp_GetData(sender As Object, filter As String) As System.Data.DataRow
        Try
            Dim edicion As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim info_obj As CartaPorteCore.EntityObjects.CLS_Field_Info = TryCast(edicion.Tag, CartaPorteCore.EntityObjects.CLS_Field_Info)
            Dim tbl_helps As System.Data.DataTable
            tbl_helps = GetHelpTable(info_obj.HelpBookName, filter)
            Dim Ubicacion_r As System.Data.DataRow
            Ubicacion_r = CartaPorte.Classes.CLS_Funciones.ShowHelp(info_obj.HelpBookName, tbl_helps, edicion.Text)
            If Ubicacion_r IsNot Nothing Then
                edicion.Text = CStr(Ubicacion_r(info_obj.HelpKeyFieldName))
            End If
            Return Ubicacion_r
        Catch ex As Exception
            ' Only the message is carried over; the original exception is not attached.
            Throw New Exception(String.Format("ShowHelp: {0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Returns the catalog table, caching by name. An unfiltered request reuses any cached table. A
    ''' filtered request always drops the cached one and reloads, then caches the filtered result
    ''' under the same name, so a later unfiltered call gets that filtered table until another
    ''' filtered load replaces it.
    ''' </summary>
    Public Function GetHelpTable(catalogo As String, filter As String) As DataTable
        If ds_helps Is Nothing Then
            ds_helps = New DataSet("Ayudas")
        End If
        If ds_helps.Tables.Contains(catalogo) AndAlso Not String.IsNullOrWhiteSpace(filter) Then
            ds_helps.Tables.Remove(catalogo)
        End If
        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        Else
            Dim ds As DataTable = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ' Later Contains and Remove calls find this table only if its TableName equals
            ' catalogo.
            ds_helps.Tables.Add(ds)
            Return ds
        End If
    End Function
    ''' <summary>
    ''' Decides whether station type applies and sets the editor to match. Terrestre, Aereo and
    ''' Maritimo need it. International transport also needs the country to be MEX (trimmed, any
    ''' case): "usa" disables the editor and returns False. Other transport types hide the item. No
    ''' path here makes the item visible again.
    ''' </summary>
    Public Function CheckMandatoryTipoEstacion() As Boolean
        Try
            If m_TransporteInternacional Then
                If Me.TipoTransporte = eTipoTransporte.Terrestre OrElse Me.TipoTransporte = eTipoTransporte.Aereo OrElse
                    Me.TipoTransporte = eTipoTransporte.Maritimo Then
                    If Me.PaisButtonEdit.Text.Trim().ToUpper = "MEX" Then
                        Me.TipoEstacionButtonEdit.Enabled = True
                        Return True
                    Else
                        Me.TipoEstacionButtonEdit.Enabled = False
                        Return False
                    End If
                Else
                    Me.TipoEstacionLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Return False
                End If
            Else
                If Me.TipoTransporte = eTipoTransporte.Terrestre OrElse Me.TipoTransporte = eTipoTransporte.Aereo OrElse
                    Me.TipoTransporte = eTipoTransporte.Maritimo Then
                    Me.TipoEstacionButtonEdit.Enabled = True
                    Return True
                Else
                    Me.TipoEstacionLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Return False
                End If
            End If
        Catch ex As Exception
            ' Errors propagate to the caller, but the Finally block below still runs.
            Throw ex
        Finally
            ' Runs on every return path. An intermediate stop always hides the item and forces
            ' "02", without changing the value already returned.
            If EsOrigenDestinoIntermedio() Then
                Me.TipoEstacionLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.TipoEstacionButtonEdit.Text = "02"
            End If
        End Try
    End Function

    ''' <summary>
    ''' ValidateChildren with no constraints fires Validating on all child controls, including the
    ''' catalog checks above. Each field is then checked, with station type only when it applies,
    ''' and the RFC or foreign pair chosen the same way GetControlsValues chooses. The method
    ''' returns nothing; the outcome is left to the CLS_Funciones calls.
    ''' </summary>
    Public Sub ControlIsValid()
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None)
        CartaPorte.Classes.CLS_Funciones.VerifyHelpsValues(FieldsControls)
        If CheckMandatoryTipoEstacion() Then CartaPorte.Classes.CLS_Funciones.FieldIsValid(TipoEstacionLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(DistanciaRecorridaLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.IDUbicacionLayoutControlItem)
        If Me.ExtranjeroCheckEdit.Checked Then
            CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.NumRegIdTribLayoutControlItem)
            CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.ResidenciaFiscalLayoutControlItem)
        Else
            CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.RFCLayoutControlItem)
        End If
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.NombreLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.NumEstacionLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.NombreEstacionLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.NavegacionTraficoLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.FechaHoraLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.CalleLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.NumeroExteriorLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.NumeroInteriorLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.ColoniaLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.LocalidadLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.ReferenciaLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.MunicipioLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.EstadoLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.PaisLayoutControlItem)
        CartaPorte.Classes.CLS_Funciones.FieldIsValid(Me.CodigoPostalLayoutControlItem)
    End Sub
#End Region

#Region "EXTRAS Y AUXILIARES"
    ''' <summary>
    ''' Enables only the identity editors that GetControlsValues will read for the current choice.
    ''' </summary>
    Private Sub ExtranjeroCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles ExtranjeroCheckEdit.CheckedChanged
        If Me.ExtranjeroCheckEdit.Checked Then
            Me.RFCButtonEdit.Enabled = False
            Me.NumRegIdTribTextEdit.Enabled = True
            Me.ResidenciaFiscalButtonEdit.Enabled = True
        Else
            Me.RFCButtonEdit.Enabled = True
            Me.NumRegIdTribTextEdit.Enabled = False
            Me.ResidenciaFiscalButtonEdit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Any TipoUbicacion other than ORIGEN gives False.
    ''' </summary>
    Private Function EsOrigen() As Boolean
        Select Case Me.TipoUbicacion
            Case CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.DESTINO
                Return False
            Case CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.ORIGEN
                Return True
        End Select
        Return False
    End Function

    Private Function EsOrigenDestinoIntermedio() As Boolean
        Return Me.UbicacionIntermedia
    End Function

    ''' <summary>
    ''' Reads the spin editor directly, so the value is current even before GetControlsValues runs.
    ''' </summary>
    Public Function GetDistanciaRecorrida() As Decimal
        Return Me.DistanciaRecorridaSpinEdit.Value
    End Function

    ''' <summary>
    ''' Applies the field catalog to one layout item for the current TipoTransporte and records its
    ''' control for VerifyHelpsValues. The catalog is fetched from the business layer once per
    ''' control instance, on the first call.
    ''' </summary>
    Public Sub ShowHideField(item As DevExpress.XtraLayout.LayoutControlItem, fieldname As String, section As CartaPorteCore.General.CLS_Enumeradores.eCartaPorteSeccion)
        If CamposCartaPorte Is Nothing Then
            Dim bal As New CLS_OperacionCartaPorte_BAL
            CamposCartaPorte = bal.GetCamposCartaPorte
        End If
        CartaPorte.Classes.CLS_Funciones.ShowHideField(Me.TipoTransporte, CamposCartaPorte, item, fieldname, section)
        If FieldsControls Is Nothing Then FieldsControls = New List(Of System.Windows.Forms.Control)
        FieldsControls.Add(item.Control)
    End Sub

    ''' <summary>
    ''' Builds a DataTable filter that ties a field to its parent, doubling single quotes. For
    ''' example, Colonia with postal code "06600" gives "[CODIGO_POSTAL] = '06600'". Fields with no
    ''' rule, or with no field info in Tag, give "", which means an unfiltered, cacheable catalog.
    ''' Reading sender.tag is late-bound, which works because Option Strict is not On.
    ''' </summary>
    Private Function GetFilter(sender As Object) As String
        Dim info_obj As CLS_Field_Info = TryCast(sender.tag, CLS_Field_Info)
        If info_obj IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(info_obj.FieldName) Then
            Select Case info_obj.FieldName.Trim.ToUpper
                Case "COLONIA"
                    Return String.Format("[{0}] = '{1}'", "CODIGO_POSTAL", Me.CodigoPostalButtonEdit.Text.Trim.Replace("'", "''"))
                Case "LOCALIDAD"
                    Return String.Format("[{0}] = '{1}'", "ESTADO", Me.EstadoButtonEdit.Text.Trim.Replace("'", "''"))
                Case "MUNICIPIO"
                    Return String.Format("[{0}] = '{1}'", "ESTADO", Me.EstadoButtonEdit.Text.Trim.Replace("'", "''"))
                Case "ESTADO"
                    Return String.Format("[{0}] = '{1}'", "Pais", Me.PaisButtonEdit.Text.Trim.Replace("'", "''"))
                ' Postal codes are narrowed by the Estado column, not by country.
                Case "CODIGOPOSTAL"
                    Return String.Format("[{0}] = '{1}'", "Estado", Me.EstadoButtonEdit.Text.Trim.Replace("'", "''"))
            End Select
        End If
        Return ""
    End Function

#End Region

End Class
End Namespace
