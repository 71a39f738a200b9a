' Edits one quantity-transported record for a carta porte item in a dialog, with lookups for
' origin and destination and validation before the record is written back. On load, SetupCapture
' sets which layout items show, SetControlsValues copies the record into the editors, and the
' Ubicaciones list is split into Origenes and Destinos tables stored in ds_helps. The Validating
' handlers and the lookup buttons read those tables, while the transport key field uses a catalog
' table that GetHelpTable caches in the same DataSet. Accepting runs FormIsValid and then
' GetControlsValues, so the record changes only when every check passes.
Option Explicit On
Option Infer On

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports CartaPorteCore.General.CLS_Enumeradores
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.BusinessLayer

Namespace Forms
Public Class CantidadTransportaForm

#Region "Members"

    ''' <summary>
    ''' Holds the control of each layout item passed to ShowHideField, so FormIsValid can hand the
    ''' whole set to VerifyHelpsValues.
    ''' </summary>
    Private FieldsControls As New List(Of Control)
    ''' <summary>
    ''' Field definitions loaded on the first ShowHideField call and reused by the later calls.
    ''' </summary>
    Private CamposCartaPorte As List(Of CLS_Field_Info)

#End Region

#Region "Properties"

    ''' <summary>
    ''' Record being edited; the caller reads it back after DialogResult OK, and SetControlsValues
    ''' creates an empty one when none was supplied.
    ''' </summary>
    Public Property CantidadTransportaInfo As CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info

    ''' <summary>
    ''' Lookup tables keyed by name, shared by the location lookups and the catalog cache in
    ''' GetHelpTable; a caller may pass one in or let the form create it.
    ''' </summary>
    Public Property ds_helps As DataSet

    ''' <summary>
    ''' Source of the origin and destination lookup rows, split by TipoUbicacion when the form
    ''' loads.
    ''' </summary>
    Public Property Ubicaciones As List(Of CLS_CartaPorteUbicacion_Info)

#End Region

#Region "Form events"

    Private Sub CantidadTransportaForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            '-------------------------------------------------------
            'Set form caption
            '-------------------------------------------------------
            FormNameBarStaticItem.Caption = Me.Name
            ' Fields are configured and values loaded before the lookup tables are built; if
            ' either step throws, the catch below shows the message and the tables are not built.
            SetupCapture()
            SetControlsValues()

            'Create origenes and destinos datatable
            If ds_helps Is Nothing Then ds_helps = New DataSet("Ayudas")

            ' Columns added by name only are String columns, so IDUbicacion is stored as text and
            ' the quoted comparisons in the Validating handlers match it.
            Dim dtOrigenes As New DataTable("Origenes")
            dtOrigenes.Columns.Add("IDUbicacion")
            dtOrigenes.Columns.Add("Nombre")

            Dim dtDestinos As New DataTable("Destinos")
            dtDestinos.Columns.Add("IDUbicacion")
            dtDestinos.Columns.Add("Nombre")

            If Ubicaciones IsNot Nothing AndAlso Ubicaciones.Count > 0 Then
                For Each ubicacion As CLS_CartaPorteUbicacion_Info In Ubicaciones
                    With ubicacion
                        ' Locations whose TipoUbicacion is neither ORIGEN nor DESTINO are left out
                        ' of both tables.
                        Select Case .TipoUbicacion
                            Case eTipoUbicacion.ORIGEN
                                dtOrigenes.Rows.Add(New Object() {.IDUbicacion, .Nombre})
                            Case eTipoUbicacion.DESTINO
                                dtDestinos.Rows.Add(New Object() {.IDUbicacion, .Nombre})
                        End Select
                    End With
                Next
            End If

            ' A DataSet throws on adding a second table with the same name, so any older table
            ' from a supplied or reused ds_helps is dropped first.
            If ds_helps.Tables.Contains("Origenes") Then ds_helps.Tables.Remove("Origenes")
            ds_helps.Tables.Add(dtOrigenes)

            If ds_helps.Tables.Contains("Destinos") Then ds_helps.Tables.Remove("Destinos")
            ds_helps.Tables.Add(dtDestinos)

        Catch ex As Exception
            MessageBox.Show(String.Format("CantidadTransportaForm_Load: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

#End Region

#Region "AceptarBarButtonItem events"
    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick

        ' bEnableEvents blocks re-entry: while one guarded handler runs, any other guarded click
        ' exits at once, and the Finally restores the flag even after an exception.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Try
            ' FormIsValid shows its own message and returns False on the first failed check, so
            ' the dialog stays open with the record unchanged.
            If CBool(FormIsValid()) Then
                GetControlsValues()
                Me.DialogResult = DialogResult.OK
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("AceptarBarButtonItem_ItemClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            bEnableEvents = True
        End Try

    End Sub
#End Region

#Region "ButtonEdit Events"

    Private Sub IDOrigenButtonEdit_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles IDOrigenButtonEdit.Validating
        Try
            'Verifica existencia del valor en el helpbook field
            If Not String.IsNullOrWhiteSpace(IDOrigenButtonEdit.Text) Then
                Dim dtOrigenes As DataTable
                If ds_helps.Tables.Contains("Origenes") Then
                    dtOrigenes = ds_helps.Tables("Origenes")
                    ' Single quotes are doubled for the DataTable.Select expression syntax, so an
                    ' entry such as 12'3 becomes the literal '12''3' instead of breaking the
                    ' filter.
                    Dim drArray As DataRow() = dtOrigenes.Select(String.Format("[IDUbicacion] = '{0}'", IDOrigenButtonEdit.Text.Trim().Replace("'", "''")))
                    If drArray.Length <= 0 Then
                        IDOrigenButtonEdit.ErrorText = String.Format("La clave ""{0}"" no existe en la ayuda.", IDOrigenButtonEdit.Text.Trim())
                        ' Cancelling keeps focus in the editor, and the ErrorText set here is what
                        ' FormIsValid checks afterwards.
                        e.Cancel = True
                    Else
                        IDOrigenButtonEdit.ErrorText = ""
                        e.Cancel = False
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("ButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub IDDestinoButtonEdit_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles IDDestinoButtonEdit.Validating
        Try
            'Verifica existencia del valor en el helpbook field
            If Not String.IsNullOrWhiteSpace(IDDestinoButtonEdit.Text) Then
                Dim dtDestinos As DataTable
                ' Same rule as the origin check, run against the Destinos table.
                If ds_helps.Tables.Contains("Destinos") Then
                    dtDestinos = ds_helps.Tables("Destinos")
                    Dim drArray As DataRow() = dtDestinos.Select(String.Format("[IDUbicacion] = '{0}'", IDDestinoButtonEdit.Text.Trim().Replace("'", "''")))
                    If drArray.Length <= 0 Then
                        IDDestinoButtonEdit.ErrorText = String.Format("La clave ""{0}"" no existe en la ayuda.", IDDestinoButtonEdit.Text.Trim())
                        e.Cancel = True
                    Else
                        IDDestinoButtonEdit.ErrorText = ""
                        e.Cancel = False
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("ButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ClaveTransporteButtonEdit_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles ClaveTransporteButtonEdit.Validating
        Try
            Dim ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
            If Not String.IsNullOrWhiteSpace(ButtonEdit1.Text) Then
                Dim fi As CLS_Field_Info = TryCast(ButtonEdit1.Tag, CLS_Field_Info)
                If fi IsNot Nothing Then
                    ' The check runs only when the editor's Tag holds a CLS_Field_Info, and the
                    ' ExistsInCatalog result is negated to decide Cancel.
                    e.Cancel = Not Classes.CLS_Funciones.ExistsInCatalog(sender)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("ButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub IDOrigenButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles IDOrigenButtonEdit.ButtonClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Try
            If ds_helps.Tables.Contains("Origenes") Then
                Dim ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
                ' A returned row replaces the editor text with its IDUbicacion; a Nothing result
                ' leaves the text as it was.
                Dim selected_helpbook_dr As DataRow = LORVAVEX.EVRERA.Funciones.ayudaF4x_(ds_helps.Tables("Origenes"), ButtonEdit1.Text, "Origen", "IDUbicacion", "IDOrigen",
                                                                                        "Nombre", "Nombre", "", "", "", "")
                If selected_helpbook_dr IsNot Nothing Then
                    ButtonEdit1.Text = CType(selected_helpbook_dr("IDUbicacion"), String)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("IDOrigenButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            bEnableEvents = True
        End Try
    End Sub
    Private Sub IDDestinoButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles IDDestinoButtonEdit.ButtonClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Try
            If ds_helps.Tables.Contains("Destinos") Then
                Dim ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
                Dim selected_helpbook_dr As DataRow = LORVAVEX.EVRERA.Funciones.ayudaF4x_(ds_helps.Tables("Destinos"), ButtonEdit1.Text, "Destino", "IDUbicacion", "IDDestino",
                                                                                        "Nombre", "Nombre", "", "", "", "")
                If selected_helpbook_dr IsNot Nothing Then
                    ButtonEdit1.Text = CType(selected_helpbook_dr("IDUbicacion"), String)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("IDDestinoButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            bEnableEvents = True
        End Try
    End Sub


    Private Sub ClaveTransporteButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ClaveTransporteButtonEdit.ButtonClick
        ' An empty filter lets GetHelpTable reuse a cached catalog table instead of fetching it
        ' again.
        ShowHelp(sender, String.Empty)
    End Sub
#End Region

#Region "User methods"
    ''' <summary>
    ''' Each ShowHideField call also adds its control to FieldsControls, so this must run before
    ''' FormIsValid can verify those controls.
    ''' </summary>
    Private Sub SetupCapture()
        ShowHideField(IDOrigenLayoutControlItem, "IDOrigen", eCartaPorteSeccion.TRANSPORTE_AEREO)
        ShowHideField(IDDestinoLayoutControlItem, "IDDestino", eCartaPorteSeccion.TRANSPORTE_AEREO)
        ShowHideField(CantidadLayoutControlItem, "Cantidad", eCartaPorteSeccion.TRANSPORTE_AEREO)
        ShowHideField(CvesTransporteLayoutControlItem, "CvesTransporte", eCartaPorteSeccion.TRANSPORTE_AEREO)

        ' These two lines run after the ShowHideField call for CvesTransporte, so the item is
        ' marked NoAplica and hidden whatever that call decided; its editor is still loaded and
        ' saved.
        Classes.CLS_Funciones.ChangeFieldTypeMandatory(CvesTransporteLayoutControlItem, eTipoObligacion.NoAplica)
        CvesTransporteLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    Private Function FormIsValid()
        Try
            ' ValidationConstraints.None raises Validating on every child, hidden or disabled, so
            ' the ErrorText values read below are current.
            ValidateChildren(ValidationConstraints.None)
            '--------------------------------------------------------------------------
            'Verify helpbook values existency
            '--------------------------------------------------------------------------
            Classes.CLS_Funciones.VerifyHelpsValues(FieldsControls)

            ' Checks run in a fixed order, and the first failure throws to the catch below, which
            ' shows its message and returns False.
            If Not String.IsNullOrWhiteSpace(IDOrigenButtonEdit.ErrorText) Then
                IDOrigenButtonEdit.Focus()
                Throw New Exception(String.Format("El valor del campo [ID Origen] no es válido: {0}", IDOrigenButtonEdit.ErrorText.Trim()))
            End If

            If Not String.IsNullOrWhiteSpace(IDDestinoButtonEdit.ErrorText) Then
                IDDestinoButtonEdit.Focus()
                Throw New Exception(String.Format("El valor del campo [ID Destino] no es válido: {0}", IDDestinoButtonEdit.ErrorText.Trim()))
            End If

            ' The format check runs only once the field is known to be non-blank.
            If String.IsNullOrWhiteSpace(IDOrigenButtonEdit.Text) Then
                Throw New Exception("El campo [IDOrigen] es obligatorio.")
            Else
                Dim regex As New System.Text.RegularExpressions.Regex("[0-9]{6}")
                If Not regex.IsMatch(IDOrigenButtonEdit.Text.Trim()) Then
                    Throw New Exception("El campo [IDOrigen] debe ser de 6 dígitos numéricos.")
                End If
            End If

            If String.IsNullOrWhiteSpace(IDDestinoButtonEdit.Text) Then
                Throw New Exception("El campo [IDDestino] es obligatorio.")
            Else
                Dim regex As New System.Text.RegularExpressions.Regex("[0-9]{6}")
                If Not regex.IsMatch(IDDestinoButtonEdit.Text.Trim()) Then
                    Throw New Exception("El campo [IDDestino] debe ser de 6 dígitos numéricos.")
                End If
            End If

            ' Zero and negative quantities are both rejected.
            If CantidadSpinEdit.Value <= 0 Then
                Throw New Exception("El campo [Cantidad] es obligatorio. Debe ser un valor mayor a 0.")
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

    Private Sub SetControlsValues()
        Try
            ' Creating a default record here gives GetControlsValues a target even when the caller
            ' passed none.
            If CantidadTransportaInfo Is Nothing Then CantidadTransportaInfo = New CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info

            CantidadSpinEdit.Value = CantidadTransportaInfo.CantidadTransporta
            IDOrigenButtonEdit.Text = CantidadTransportaInfo.IDOrigen
            IDDestinoButtonEdit.Text = CantidadTransportaInfo.IDDestino
            ClaveTransporteButtonEdit.Text = CantidadTransportaInfo.CveTransporte

        Catch ex As Exception
            ' The method name is added to the message before it reaches the catch in the Load
            ' handler.
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message))
        End Try

    End Sub

    Private Sub GetControlsValues()
        Try
            ' The text is stored as typed, while the validation checks trimmed it.
            CantidadTransportaInfo.CantidadTransporta = CantidadSpinEdit.Value
            CantidadTransportaInfo.IDOrigen = IDOrigenButtonEdit.Text
            CantidadTransportaInfo.IDDestino = IDDestinoButtonEdit.Text
            CantidadTransportaInfo.CveTransporte = ClaveTransporteButtonEdit.Text

        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message))
        End Try

    End Sub

#Region "Helps"

    Private Sub ShowHelp(sender As Object, filter As String)
        ' Uses the same bEnableEvents guard as the other button handlers.
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Try
            ShowHelp_GetData(sender, filter)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            bEnableEvents = True
        End Try

    End Sub
    ''' <summary>
    ''' Needs the editor's Tag to hold a CLS_Field_Info; otherwise reading HelpBookName throws, and
    ''' ShowHelp reports the wrapped message.
    ''' </summary>
    Private Function ShowHelp_GetData(sender As Object, filter As String) As DataRow
        Try
            Dim ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim fi As CLS_Field_Info = TryCast(ButtonEdit1.Tag, CLS_Field_Info)

            'obtiene la información de la tabla
            Dim dt As DataTable = GetHelpTable(fi.HelpBookName, filter)

            Dim selected_helpbook_dr As DataRow = Classes.CLS_Funciones.ShowHelp(fi.HelpBookName, dt, ButtonEdit1.Text)
            If selected_helpbook_dr IsNot Nothing Then
                ' The key column is named by HelpKeyFieldName, and its value replaces the editor
                ' text.
                ButtonEdit1.Text = CType(selected_helpbook_dr(fi.HelpKeyFieldName), String)
            End If

            Return selected_helpbook_dr
        Catch ex As Exception
            Throw New Exception(String.Format("ShowHelp: {0}", ex.Message))
        End Try

    End Function

    ''' <summary>
    ''' Caches catalog tables in ds_helps by catalog name. A blank filter returns the cached table
    ''' if one exists, and a non-blank filter always fetches again. For example, ("X", "") fetches
    ''' and caches X, and a second ("X", "") returns that table. ("X", "a") then replaces it with
    ''' the filtered table, which the next blank-filter call returns.
    ''' </summary>
    Public Function GetHelpTable(catalogo As String, filter As String) As DataTable
        If ds_helps Is Nothing Then ds_helps = New DataSet("Ayudas")

        If ds_helps.Tables.Contains(catalogo) AndAlso Not String.IsNullOrWhiteSpace(filter) Then ds_helps.Tables.Remove(catalogo)

        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        Else
            Dim dt As DataTable = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ds_helps.Tables.Add(dt)
            Return dt
        End If
    End Function
#End Region

#Region "Campos"
    ''' <summary>
    ''' Shows or hides the item for air transport using the lazily loaded field definitions, then
    ''' records the item's control for validation.
    ''' </summary>
    Public Sub ShowHideField(item As LayoutControlItem, fieldname As String, section As eCartaPorteSeccion)
        '--------------------------------------------------------------------------
        'Load the carta porte fields
        '--------------------------------------------------------------------------
        If CamposCartaPorte Is Nothing Then
            Dim rfcBAL As New CLS_OperacionCartaPorte_BAL
            CamposCartaPorte = rfcBAL.GetCamposCartaPorte()
        End If

        Classes.CLS_Funciones.ShowHideField(eTipoTransporte.AEREO, CamposCartaPorte, item, fieldname, section)

        '--------------------------------------------------------------------------
        'Use for validate form
        '--------------------------------------------------------------------------
        If FieldsControls Is Nothing Then FieldsControls = New List(Of Control)
        ' Controls are added on every call, so calling this twice for one item puts its control in
        ' the list twice.
        FieldsControls.Add(item.Control)
    End Sub

#End Region

#End Region

End Class
End Namespace
