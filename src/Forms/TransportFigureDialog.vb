' Edits one transport figure of a Carta Porte (operator, owner, lessee or notified party) in a
' ribbon dialog, chosen by FiguraTransporte. On Load, SetupCapture shows or hides each layout item
' from the Carta Porte field definitions and records its editor in FieldsControls. On the first
' Activated, SetControlsValues copies the matching info object into the editors. Catalog editors
' open help lookups whose tables are cached in ds_helps, and address lookups are filtered by their
' parent field. On Aceptar, FormIsValid checks the editors and GetControlsValues writes a new info
' object into the matching property; the four info types are converted into one another by a JSON
' round trip.
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports CartaPorteCore
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.General.CLS_Enumeradores
Imports CartaPorte.Classes
Imports CartaPorte.Classes.CLS_Funciones

Namespace Forms
Public Class TransportFigureDialog : Inherits eBookGeneralRibbonForm

#Region "Propiedades"

    ''' <summary>
    ''' Chooses which of the four info properties is loaded into and written back from the editors,
    ''' and which field names and sections SetupCapture uses. SetupCapture reads it during Load, so
    ''' it must be set before the form loads.
    ''' </summary>
    Public Property FiguraTransporte As eFiguraTransporte

    ''' <summary>
    ''' Only the property matching FiguraTransporte is used. If it is Nothing, SetControlsValues
    ''' creates an empty instance. After OK, GetControlsValues replaces it with a newly deserialized
    ''' object rather than editing the one passed in.
    ''' </summary>
    Public Property OperadorInfo As CLS_CartaPorteOperador_Info
    Public Property PropietarioInfo As CLS_CartaPortePropietario_Info
    Public Property ArrendatarioInfo As CLS_CartaPorteArrendatario_Info
    Public Property NotificadoInfo As CLS_CartaPorteNotificado_Info

    ''' <summary>
    ''' Cache of help tables keyed by catalog name. Being public, it can be handed in by the caller,
    ''' and GetHelpTable creates it when it is Nothing.
    ''' </summary>
    Public Property ds_helps As DataSet

#End Region

#Region "Atributos"

    ''' <summary>
    ''' Holds the editors of every layout item passed to ShowHideField; FormIsValid hands the list
    ''' to VerifyHelpsValues.
    ''' </summary>
    Private FieldsControls As List(Of Control) = New List(Of Control)
    ''' <summary>
    ''' Field definitions, loaded on the first ShowHideField call and reused by every later call.
    ''' </summary>
    Private CamposCartaPorte As List(Of CLS_Field_Info)

#End Region

#Region "Eventos del formulario"

    ''' <summary>
    ''' Load runs before Activated, so visibility and mandatory marks are set before
    ''' SetControlsValues fills the editors. Errors are shown rather than rethrown, so the dialog
    ''' still opens.
    ''' </summary>
    Private Sub TransportFigureDialog_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            FormNameBarStaticItem.Caption = Me.Name '--- Nombre del formulario o menú
            SetupCapture()

        Catch ex As Exception
            MessageBox.Show($"TransportFigureDialog_Load: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub TransportFigureDialog_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' bStart limits loading to the first activation, so returning to the dialog from another
        ' window does not overwrite what the user typed.
        If bStart Then
            bStart = False

            Try
                SetControlsValues()
            Catch ex As Exception
                MessageBox.Show($"TransportFigureDialog_Activated: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

        End If

    End Sub

#End Region

#Region "Eventos de la forma"

    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick

        ' bEnableEvents blocks re-entry while the click is handled. Finally restores it even when
        ' validation or saving throws.
        If bEnableEvents Then
            bEnableEvents = False

            Try

                If FormIsValid() Then
                    GetControlsValues()
                    ' Reached only after GetControlsValues succeeds; if it throws, the dialog
                    ' stays open. Setting DialogResult on a modally shown form closes it.
                    DialogResult = DialogResult.OK
                End If

            Catch ex As Exception
                MessageBox.Show($"AceptarBarButtonItem_ItemClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Address editors are editable only while the box is checked. FormIsValid checks them, and
    ''' GetControlsValues saves them, only in that same state.
    ''' </summary>
    Private Sub DomicilioCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles DomicilioCheckEdit.CheckedChanged

        PaisButtonEdit.Enabled = DomicilioCheckEdit.Checked
        EstadoButtonEdit.Enabled = DomicilioCheckEdit.Checked
        LocalidadButtonEdit.Enabled = DomicilioCheckEdit.Checked
        MunicipioButtonEdit.Enabled = DomicilioCheckEdit.Checked
        ColoniaButtonEdit.Enabled = DomicilioCheckEdit.Checked
        CalleTextEdit.Enabled = DomicilioCheckEdit.Checked
        NumeroExteriorTextEdit.Enabled = DomicilioCheckEdit.Checked
        NumeroInteriorTextEdit.Enabled = DomicilioCheckEdit.Checked
        CodigoPostalButtonEdit.Enabled = DomicilioCheckEdit.Checked
        ReferenciaTextEdit.Enabled = DomicilioCheckEdit.Checked

    End Sub

    ''' <summary>
    ''' A foreign figure is identified by tax registration number and fiscal residence instead of
    ''' RFC. GetControlsValues clears whichever set is disabled here, and FormIsValid checks only
    ''' the enabled set.
    ''' </summary>
    Private Sub ExtranjeroCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles ExtranjeroCheckEdit.CheckedChanged

        If ExtranjeroCheckEdit.Checked Then
            RFCButtonEdit.Enabled = False
            NumeroRegistroTributarioTextEdit.Enabled = True
            ResidenciaFiscalButtonEdit.Enabled = True
        Else
            RFCButtonEdit.Enabled = True
            NumeroRegistroTributarioTextEdit.Enabled = False
            ResidenciaFiscalButtonEdit.Enabled = False
        End If

    End Sub

    Private Sub RFCButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RFCButtonEdit.ButtonClick

        If bEnableEvents Then
            bEnableEvents = False

            Try
                Dim row As DataRow = Nothing

                Select Case FiguraTransporte
                    Case eFiguraTransporte.Operador
                        ' Calls ShowHelp_GetData directly rather than ShowHelp, because this
                        ' handler has already cleared bEnableEvents and ShowHelp would then do
                        ' nothing.
                        row = ShowHelp_GetData(sender, String.Empty)
                    Case eFiguraTransporte.Propietario
                        row = ShowHelp_GetData(sender, String.Empty)
                    Case eFiguraTransporte.Arrendatario
                        row = ShowHelp_GetData(sender, String.Empty)
                    Case eFiguraTransporte.Notificado
                        row = ShowHelp_GetData(sender, String.Empty)
                End Select

                ' ShowHelp_GetData has already written the key column into RFCButtonEdit; the row
                ' then fills the name, tax and address editors. Every column read here must exist
                ' in the row, or the DataRow indexer throws and the message box reports it.
                If row IsNot Nothing Then
                    RFCButtonEdit.Text = row("RFC").ToString.Trim
                    NombreTextEdit.Text = row("Nombre").ToString.Trim
                    NumeroRegistroTributarioTextEdit.Text = row("NumRegIdTrib").ToString.Trim
                    ResidenciaFiscalButtonEdit.Text = row("ResidenciaFiscal").ToString.Trim

                    If FiguraTransporte = eFiguraTransporte.Operador Then
                        NumeroLicenciaTextEdit.Text = row("NumLicencia").ToString.Trim
                    End If

                    CalleTextEdit.Text = row("Calle").ToString.Trim
                    NumeroExteriorTextEdit.Text = row("NumeroExterior").ToString.Trim
                    NumeroInteriorTextEdit.Text = row("NumeroInterior").ToString.Trim
                    ColoniaButtonEdit.Text = row("Colonia").ToString.Trim
                    LocalidadButtonEdit.Text = row("Localidad").ToString.Trim
                    ReferenciaTextEdit.Text = row("Referencia").ToString.Trim
                    MunicipioButtonEdit.Text = row("Municipio").ToString.Trim
                    EstadoButtonEdit.Text = row("Estado").ToString.Trim
                    PaisButtonEdit.Text = row("Pais").ToString.Trim
                    CodigoPostalButtonEdit.Text = row("CodigoPostal").ToString.Trim

                End If

            Catch ex As Exception
                MessageBox.Show($"RFCButtonEdit_ButtonClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Shared by the catalog editors. GetFilter narrows each lookup by its parent value; for
    ''' example, the Estado lookup lists only states of the country in PaisButtonEdit. The chosen
    ''' row is not needed here because the key is already written into the editor.
    ''' </summary>
    Private Sub ButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles PaisButtonEdit.ButtonClick, EstadoButtonEdit.ButtonClick, CodigoPostalButtonEdit.ButtonClick, MunicipioButtonEdit.ButtonClick, ColoniaButtonEdit.ButtonClick, LocalidadButtonEdit.ButtonClick, ResidenciaFiscalButtonEdit.ButtonClick

        ShowHelp(sender, GetFilter(sender))

    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps focus in the editor until its text is found in the catalog. Empty
    ''' text, and editors without a CLS_Field_Info tag, pass without a check.
    ''' </summary>
    Private Sub ButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PaisButtonEdit.Validating, ResidenciaFiscalButtonEdit.Validating, RFCButtonEdit.Validating

        Try
            Dim control As ButtonEdit = CType(sender, ButtonEdit)

            If Not String.IsNullOrWhiteSpace(control.Text) Then
                Dim field As CLS_Field_Info = TryCast(control.Tag, CLS_Field_Info)

                If field IsNot Nothing Then
                    e.Cancel = Not CLS_Funciones.ExistsInCatalog(sender)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show($"ButtonEdit_Validating: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Address catalogs are checked with the same parent filter as their lookup, and only when the
    ''' country is MEX. For any other country, for example USA, the typed values are accepted as
    ''' free text.
    ''' </summary>
    Private Sub DomicilioButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles EstadoButtonEdit.Validating, CodigoPostalButtonEdit.Validating, MunicipioButtonEdit.Validating, ColoniaButtonEdit.Validating, LocalidadButtonEdit.Validating

        Try
            Dim control As ButtonEdit = CType(sender, ButtonEdit)

            If Not String.IsNullOrWhiteSpace(control.Text) Then
                Dim field As CLS_Field_Info = TryCast(control.Tag, CLS_Field_Info)

                If field IsNot Nothing Then
                    ' The comparison trims and ignores case, so "mex" or " MEX " also leads to the
                    ' catalog check.
                    If Not PaisButtonEdit.Text.Trim.Equals("MEX", StringComparison.OrdinalIgnoreCase) Then
                        Exit Sub
                    End If

                    ' Holds only GetFilter's condition. For example, when the tag's FieldName is
                    ' Colonia and the postal code is 06600, the check runs with [CODIGO_POSTAL] =
                    ' '06600'.
                    Dim filter As New System.Text.StringBuilder
                    filter.Append(GetFilter(sender))
                    e.Cancel = Not CLS_Funciones.ExistsInCatalog(sender, filter)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show($"ButtonEdit_Validating: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Identity fields use the figure's *_Figura section with figure-suffixed names such as
    ''' RFCOperador or RFCPropietario. Address fields use the figure's base section with shared
    ''' names, so one set of address editors serves all four figures.
    ''' </summary>
    Private Sub SetupCapture()

        ' Stays Operador if FiguraTransporte matches none of the four cases below.
        Dim figureSection As eCartaPorteSeccion = eCartaPorteSeccion.Operador

        Select Case FiguraTransporte
            Case eFiguraTransporte.Operador
                figureSection = eCartaPorteSeccion.Operador
                ShowHideField(RFCLayoutControlItem, "RFCOperador", eCartaPorteSeccion.Operador_Figura)
                ' The licence number is registered only for the operator. For other figures, its
                ' item is left as designed and its editor is not added to FieldsControls.
                ShowHideField(NumLicenciaLayoutControlItem, "NumLicencia", eCartaPorteSeccion.Operador_Figura)
                ShowHideField(NombreLayoutControlItem, "NombreOperador", eCartaPorteSeccion.Operador_Figura)
                ShowHideField(NumRegIdTribLayoutControlItem, "NumRegIdTribOperador", eCartaPorteSeccion.Operador_Figura)
                ShowHideField(ResidenciaFiscalLayoutControlItem, "ResidenciaFiscalOperador", eCartaPorteSeccion.Operador_Figura)

            Case eFiguraTransporte.Propietario
                figureSection = eCartaPorteSeccion.Propietario
                ShowHideField(RFCLayoutControlItem, "RFCPropietario", eCartaPorteSeccion.Propietario_Figura)
                ShowHideField(NombreLayoutControlItem, "NombrePropietario", eCartaPorteSeccion.Propietario_Figura)
                ShowHideField(NumRegIdTribLayoutControlItem, "NumRegIdTribPropietario", eCartaPorteSeccion.Propietario_Figura)
                ShowHideField(ResidenciaFiscalLayoutControlItem, "ResidenciaFiscalPropietario", eCartaPorteSeccion.Propietario_Figura)

            Case eFiguraTransporte.Arrendatario
                figureSection = eCartaPorteSeccion.Arrendatario
                ShowHideField(RFCLayoutControlItem, "RFCArrendatario", eCartaPorteSeccion.Arrendatario_Figura)
                ShowHideField(NombreLayoutControlItem, "NombreArrendatario", eCartaPorteSeccion.Arrendatario_Figura)
                ShowHideField(NumRegIdTribLayoutControlItem, "NumRegIdTribArrendatario", eCartaPorteSeccion.Arrendatario_Figura)
                ShowHideField(ResidenciaFiscalLayoutControlItem, "ResidenciaFiscalArrendatario", eCartaPorteSeccion.Arrendatario_Figura)

            Case eFiguraTransporte.Notificado
                figureSection = eCartaPorteSeccion.Notificado
                ShowHideField(RFCLayoutControlItem, "RFCNotificado", eCartaPorteSeccion.Notificado_Figura)
                ShowHideField(NombreLayoutControlItem, "NombreNotificado", eCartaPorteSeccion.Notificado_Figura)
                ShowHideField(NumRegIdTribLayoutControlItem, "NumRegIdTribNotificado", eCartaPorteSeccion.Notificado_Figura)
                ShowHideField(ResidenciaFiscalLayoutControlItem, "ResidenciaFiscalNotificado", eCartaPorteSeccion.Notificado_Figura)

        End Select

        ShowHideField(CalleLayoutControlItem, "Calle", figureSection)
        ShowHideField(NumExteriorLayoutControlItem, "NumeroExterior", figureSection)
        ShowHideField(NumInteriorLayoutControlItem, "NumeroInterior", figureSection)
        ShowHideField(ColoniaLayoutControlItem, "Colonia", figureSection)
        ShowHideField(LocalidadLayoutControlItem, "Localidad", figureSection)
        ShowHideField(ReferenciaLayoutControlItem, "Referencia", figureSection)
        ShowHideField(MunicipioLayoutControlItem, "Municipio", figureSection)
        ShowHideField(EstadoLayoutControlItem, "Estado", figureSection)
        ShowHideField(PaisLayoutControlItem, "Pais", figureSection)
        ShowHideField(CodigoPostalLayoutControlItem, "CodigoPostal", figureSection)

        ' Called after every ShowHideField, so these marks are applied last. RFC and both foreign
        ' tax fields are all marked, though FormIsValid checks only the set matching
        ' ExtranjeroCheckEdit.
        ChangeFieldTypeMandatory(RFCLayoutControlItem, eTipoObligacion.Obligatorio)
        ChangeFieldTypeMandatory(NumRegIdTribLayoutControlItem, eTipoObligacion.Obligatorio)
        ChangeFieldTypeMandatory(ResidenciaFiscalLayoutControlItem, eTipoObligacion.Obligatorio)

        If FiguraTransporte = eFiguraTransporte.Operador Then
            ChangeFieldTypeMandatory(NumLicenciaLayoutControlItem, eTipoObligacion.Obligatorio)
        End If

    End Sub

    ''' <summary>
    ''' Each figure's info is serialized to JSON and read back as CLS_CartaPorteOperador_Info, so
    ''' all four types are shown through one set of members. Exceptions are rethrown with the method
    ''' name prefixed, and the Activated handler shows them.
    ''' </summary>
    Private Sub SetControlsValues()

        Try
            Dim json As String = String.Empty

            'Valores de la BD
            Select Case FiguraTransporte
                Case eFiguraTransporte.Operador

                    If OperadorInfo Is Nothing Then
                        OperadorInfo = New CLS_CartaPorteOperador_Info
                    End If

                    ' Forces the licence item visible for the operator, whatever ShowHideField
                    ' decided for it during Load.
                    NumLicenciaLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    json = CLS_Json.SerializeObject(OperadorInfo)

                Case eFiguraTransporte.Propietario

                    If PropietarioInfo Is Nothing Then
                        PropietarioInfo = New CLS_CartaPortePropietario_Info
                    End If

                    json = CLS_Json.SerializeObject(PropietarioInfo)

                Case eFiguraTransporte.Arrendatario

                    If ArrendatarioInfo Is Nothing Then
                        ArrendatarioInfo = New CLS_CartaPorteArrendatario_Info
                    End If

                    json = CLS_Json.SerializeObject(ArrendatarioInfo)

                Case eFiguraTransporte.Notificado

                    If NotificadoInfo Is Nothing Then
                        NotificadoInfo = New CLS_CartaPorteNotificado_Info
                    End If

                    json = CLS_Json.SerializeObject(NotificadoInfo)

            End Select

            Dim figureInfo As CLS_CartaPorteOperador_Info = TryCast(CLS_Json.DeserializeObject(json, GetType(CLS_CartaPorteOperador_Info)), CLS_CartaPorteOperador_Info)

            ' When the value changes, setting the check boxes raises their CheckedChanged
            ' handlers, which enable the matching editors.
            ExtranjeroCheckEdit.Checked = figureInfo.Extranjero

            RFCButtonEdit.Text = figureInfo.RFC
            NombreTextEdit.Text = figureInfo.Nombre
            NumeroRegistroTributarioTextEdit.Text = figureInfo.NumRegIdTrib
            ResidenciaFiscalButtonEdit.Text = figureInfo.ResidenciaFiscal

            If FiguraTransporte = eFiguraTransporte.Operador Then
                NumeroLicenciaTextEdit.Text = figureInfo.NumLicencia
            End If

            ' A stored address checks the address box. Nothing leaves it unchecked, and
            ' GetControlsValues will then save no address unless the user checks it.
            If figureInfo.Domicilio IsNot Nothing Then
                DomicilioCheckEdit.Checked = True
                Dim domicilio As CLS_Domicilio_Info = figureInfo.Domicilio
                CalleTextEdit.Text = domicilio.Calle
                NumeroExteriorTextEdit.Text = domicilio.NumeroExterior
                NumeroInteriorTextEdit.Text = domicilio.NumeroInterior
                ColoniaButtonEdit.Text = domicilio.Colonia
                LocalidadButtonEdit.Text = domicilio.Localidad
                ReferenciaTextEdit.Text = domicilio.Referencia
                MunicipioButtonEdit.Text = domicilio.Municipio
                EstadoButtonEdit.Text = domicilio.Estado
                PaisButtonEdit.Text = domicilio.Pais
                CodigoPostalButtonEdit.Text = domicilio.CodigoPostal
                domicilio = Nothing  'Release
            Else
                DomicilioCheckEdit.Checked = False
            End If

        Catch ex As Exception
            Throw New Exception($"SetControlsValues: {ex.Message}")
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new operator-typed object from the editors, then converts it through JSON into the
    ''' type matching FiguraTransporte and replaces that property. The other three properties are
    ''' left untouched.
    ''' </summary>
    Private Sub GetControlsValues()

        Try
            '========================================================================
            'Captura las propiedades de la forma y las convierte a la estructura 
            'de la BD utilizando las clases para tal efecto
            '========================================================================
            Dim figura As New CLS_CartaPorteOperador_Info
            ' Second reference to the same object; figura is still used for serialization after
            ' this one is set to Nothing.
            Dim figuraInfo As CLS_CartaPorteOperador_Info = figura

            'Datos generales
            With figuraInfo
                .Extranjero = ExtranjeroCheckEdit.Checked
                .Nombre = NombreTextEdit.Text

                ' Only one identification set is kept. For example, a foreign figure saves RFC as
                ' an empty string even if RFCButtonEdit still holds text.
                If .Extranjero Then
                    .RFC = ""
                    .NumRegIdTrib = NumeroRegistroTributarioTextEdit.Text
                    .ResidenciaFiscal = ResidenciaFiscalButtonEdit.Text
                Else
                    .RFC = RFCButtonEdit.Text
                    .NumRegIdTrib = ""
                    .ResidenciaFiscal = ""
                End If

            End With

            ' For other figures, NumLicencia keeps whatever value the new object starts with.
            If FiguraTransporte = eFiguraTransporte.Operador Then
                figura.NumLicencia = NumeroLicenciaTextEdit.Text
            End If

            ' A checked box leaves an address filled from the editors. An unchecked one stores
            ' Nothing, discarding any address the figure had before.
            If DomicilioCheckEdit.Checked Then
                If figuraInfo.Domicilio Is Nothing Then
                    figuraInfo.Domicilio = New CLS_Domicilio_Info 'Create a new instance
                End If
            Else
                figuraInfo.Domicilio = Nothing  'Release
            End If

            If figuraInfo.Domicilio IsNot Nothing Then
                With figuraInfo.Domicilio
                    .Calle = CalleTextEdit.Text
                    .NumeroExterior = NumeroExteriorTextEdit.Text
                    .NumeroInterior = NumeroInteriorTextEdit.Text
                    .Colonia = ColoniaButtonEdit.Text
                    .Localidad = LocalidadButtonEdit.Text
                    .Referencia = ReferenciaTextEdit.Text
                    .Municipio = MunicipioButtonEdit.Text
                    .Estado = EstadoButtonEdit.Text
                    .Pais = PaisButtonEdit.Text
                    .CodigoPostal = CodigoPostalButtonEdit.Text
                End With
            End If

            'Dato que se almacena serializado en BD
            figuraInfo = Nothing 'Release

            ' Serialized after all edits, so the target type receives the address and licence
            ' along with the general data.
            Dim json As String = CLS_Json.SerializeObject(figura)

            Select Case FiguraTransporte
                Case eFiguraTransporte.Operador
                    OperadorInfo = TryCast(CLS_Json.DeserializeObject(json, GetType(CLS_CartaPorteOperador_Info)), CLS_CartaPorteOperador_Info)
                Case eFiguraTransporte.Propietario
                    PropietarioInfo = TryCast(CLS_Json.DeserializeObject(json, GetType(CLS_CartaPortePropietario_Info)), CLS_CartaPortePropietario_Info)
                Case eFiguraTransporte.Arrendatario
                    ArrendatarioInfo = TryCast(CLS_Json.DeserializeObject(json, GetType(CLS_CartaPorteArrendatario_Info)), CLS_CartaPorteArrendatario_Info)
                Case eFiguraTransporte.Notificado
                    NotificadoInfo = TryCast(CLS_Json.DeserializeObject(json, GetType(CLS_CartaPorteNotificado_Info)), CLS_CartaPorteNotificado_Info)
            End Select

        Catch ex As Exception
            ' Rethrown with the method name prefixed. The Aceptar handler shows the message, and
            ' the dialog stays open.
            Throw New Exception($"GetControlsValues: {ex.Message}")
        End Try

    End Sub

    ''' <summary>
    ''' Returns False only when one of the calls throws. The exception's message is then shown, and
    ''' Aceptar leaves the dialog open.
    ''' </summary>
    Private Function FormIsValid() As Boolean

        Try
            ' Runs each editor's Validating handler, including the catalog checks above, before
            ' the field-level checks.
            ValidateChildren(ValidationConstraints.None)
            VerifyHelpsValues(FieldsControls)
            FieldIsValid(NombreLayoutControlItem)

            ' Mirrors ExtranjeroCheckEdit_CheckedChanged: only the enabled identification set is
            ' checked.
            If ExtranjeroCheckEdit.Checked Then
                FieldIsValid(NumRegIdTribLayoutControlItem)
                FieldIsValid(ResidenciaFiscalLayoutControlItem)
            Else
                FieldIsValid(RFCLayoutControlItem)
            End If

            If FiguraTransporte = eFiguraTransporte.Operador Then
                FieldIsValid(NumLicenciaLayoutControlItem)
            End If

            ' Address fields are checked only when an address is being captured, matching what
            ' GetControlsValues saves.
            If DomicilioCheckEdit.Checked Then
                FieldIsValid(ColoniaLayoutControlItem)
                FieldIsValid(LocalidadLayoutControlItem)
                FieldIsValid(PaisLayoutControlItem)
                FieldIsValid(EstadoLayoutControlItem)
                FieldIsValid(MunicipioLayoutControlItem)
                FieldIsValid(CodigoPostalLayoutControlItem)
                FieldIsValid(CalleLayoutControlItem)
                FieldIsValid(NumExteriorLayoutControlItem)
                FieldIsValid(NumInteriorLayoutControlItem)
                FieldIsValid(ReferenciaLayoutControlItem)
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

#Region "Helper"

    ''' <summary>
    ''' Guarded by bEnableEvents so a nested click while a lookup is running is ignored. The chosen
    ''' key is written into the editor by ShowHelp_GetData, so the returned row is not kept.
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
    ''' Reads the catalog name and key column from the CLS_Field_Info in the editor's Tag, gets the
    ''' table from GetHelpTable with the given filter, and passes the current text to
    ''' CLS_Funciones.ShowHelp. A chosen row's key column replaces the editor text. When no row
    ''' comes back, it returns Nothing and the text is unchanged.
    ''' </summary>
    Private Function ShowHelp_GetData(ByVal sender As Object, ByVal filter As String) As DataRow

        Try
            Dim control As ButtonEdit = CType(sender, ButtonEdit)
            Dim field As CLS_Field_Info = TryCast(control.Tag, CLS_Field_Info)
            Dim table As DataTable = GetHelpTable(field.HelpBookName, filter)
            Dim helpRow As DataRow = CLS_Funciones.ShowHelp(field.HelpBookName, table, CType(control, TextEdit).Text)

            If helpRow IsNot Nothing Then
                CType(control, TextEdit).Text = CStr(helpRow(field.HelpKeyFieldName))
            End If

            Return helpRow
        Catch ex As Exception
            Throw New Exception($"ShowHelp: {ex.Message}")
        End Try

    End Function

    ''' <summary>
    ''' Keeps one table per catalog name in ds_helps. A filtered request always drops the cached
    ''' table, queries again and caches the result. An unfiltered request reuses whatever is cached,
    ''' filtered or not; for example, after an Estado lookup with [Pais] = 'MEX', an unfiltered
    ''' Estado request returns that MEX-only table.
    ''' </summary>
    Public Function GetHelpTable(ByVal catalogo As String, ByVal filter As String) As DataTable

        If ds_helps Is Nothing Then
            ds_helps = New DataSet("Ayudas")
        End If

        If ds_helps.Tables.Contains(catalogo) Then
            If Not String.IsNullOrWhiteSpace(filter) Then
                ds_helps.Tables.Remove(catalogo)
            End If
        End If

        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables.Item(catalogo)
        Else
            ' The table is added under its own TableName, so Contains(catalogo) finds it later
            ' only if that name equals the catalog name.
            Dim t As DataTable = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ds_helps.Tables.Add(t)
            Return t
        End If

    End Function

#End Region

    ''' <summary>
    ''' Each call appends the item's editor to FieldsControls, so calling it twice for one item adds
    ''' the editor twice.
    ''' </summary>
    Public Sub ShowHideField(ByVal item As LayoutControlItem, ByVal fieldname As String, ByVal section As eCartaPorteSeccion)

        If CamposCartaPorte Is Nothing Then
            Dim bal As New CLS_OperacionCartaPorte_BAL
            CamposCartaPorte = bal.GetCamposCartaPorte
        End If

        CLS_Funciones.ShowHideField(eTipoTransporte.NoDefinido, CamposCartaPorte, item, fieldname, section)

        If FieldsControls Is Nothing Then
            FieldsControls = New List(Of Control)
        End If

        FieldsControls.Add(item.Control)

    End Sub

    ''' <summary>
    ''' Maps the tag's FieldName, trimmed and upper-cased, to a parent condition: Colonia by postal
    ''' code, Localidad and Municipio by state, Estado by country, CodigoPostal by state. Single
    ''' quotes are doubled so the value stays inside the quoted literal; for example, the state O'X
    ''' gives [ESTADO] = 'O''X'. Other fields, and editors without a CLS_Field_Info tag, get an
    ''' empty string, which GetHelpTable treats as unfiltered.
    ''' </summary>
    Private Function GetFilter(ByVal sender As Object) As String

        Dim field As CLS_Field_Info = TryCast(sender.tag, CLS_Field_Info)

        If field IsNot Nothing Then
            If Not String.IsNullOrWhiteSpace(field.FieldName) Then
                Select Case field.FieldName.Trim.ToUpper
                    Case "COLONIA"
                        ' An empty postal code still gives [CODIGO_POSTAL] = '', which is not
                        ' blank, so the lookup counts as filtered and GetHelpTable queries the
                        ' catalog again.
                        Return $"[{"CODIGO_POSTAL"}] = '{CodigoPostalButtonEdit.Text.Trim.Replace("'", "''")}'"
                    Case "LOCALIDAD", "MUNICIPIO"
                        Return $"[{"ESTADO"}] = '{EstadoButtonEdit.Text.Trim.Replace("'", "''")}'"
                    Case "ESTADO"
                        Return $"[{"Pais"}] = '{PaisButtonEdit.Text.Trim.Replace("'", "''")}'"
                    Case "CODIGOPOSTAL"
                        Return $"[{"Estado"}] = '{EstadoButtonEdit.Text.Trim.Replace("'", "''")}'"
                End Select
            End If
        End If

        Return ""

    End Function

#End Region

End Class
End Namespace
