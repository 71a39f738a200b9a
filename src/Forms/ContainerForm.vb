' Edits one maritime container record (container type, registration and seal number) for a Carta
' Porte. On load, each of the three fields is shown or hidden according to the field catalog for
' maritime transport, and on the first activation the editors are filled from ContenedorInfo.
' Accept validates the form, checks catalog-backed values and field requirements, then writes the
' trimmed texts back into ContenedorInfo and sets DialogResult to OK. The container-type editor
' opens a catalog lookup whose tables are cached in ds_helps, which the caller may supply.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports CartaPorte.Classes
Imports CLS_Funciones = CartaPorte.Classes.CLS_Funciones
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.General

Namespace Forms
Public Class ContainerForm
    ''' <summary>
    ''' Fixed to maritime and passed to every ShowHideField call, so field visibility follows the
    ''' maritime rules.
    ''' </summary>
    Private TipoTransporte As CLS_Enumeradores.eTipoTransporte = CLS_Enumeradores.eTipoTransporte.Maritimo
    ''' <summary>
    ''' Holds the editor of each field registered through ShowHideField; FormIsValid hands this list
    ''' to VerifyHelpsValues.
    ''' </summary>
    Private FieldsControls As New List(Of Control)
    ''' <summary>
    ''' Loaded on the first ShowHideField call and reused by the later calls.
    ''' </summary>
    Private CamposCartaPorte As List(Of CLS_Field_Info)

    ''' <summary>
    ''' Supplied by the caller; SetControlsValues replaces Nothing with an empty instance, which
    ''' GetControlsValues later fills in place.
    ''' </summary>
    Public Property ContenedorInfo As CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info

    Public Property ds_helps As DataSet

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ContainerForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name

            SetupCapture()

        Catch ex As Exception
            MessageBox.Show($"xCPC250010_Load: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ContainerForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Filling the editors only on the first activation keeps edits from being overwritten when
        ' the user returns to the form.
        If bStart Then
            bStart = False

            Try
                SetControlsValues()
            Catch ex As Exception
                MessageBox.Show($"xCPC250010_Activated: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick
        ' Blocks a second accept while one is running; the Finally clears the block even when an
        ' error occurs.
        If Me.bEnableEvents Then
            Me.bEnableEvents = False

            Try
                ' When validation fails, nothing is written back and DialogResult stays unset.
                If FormIsValid() Then
                    GetControlsValues()

                    Me.DialogResult = DialogResult.OK
                End If
            Catch ex As Exception
                MessageBox.Show($"AceptarBarButtonItem_ItemClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub TipoContenedorButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TipoContenedorButtonEdit.ButtonClick
        ShowHelp(sender, String.Empty)
    End Sub

    Private Sub TipoContenedorButtonEdit_Validating(sender As Object, e As CancelEventArgs) Handles TipoContenedorButtonEdit.Validating
        Try
            Dim txt = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)

            ' A blank value skips the catalog check; whether the field may be blank is decided
            ' later by FieldIsValid.
            If Not String.IsNullOrWhiteSpace(txt.Text) Then
                Dim fi = TryCast(txt.Tag, CLS_Field_Info)

                If fi IsNot Nothing Then
                    ' Setting Cancel keeps focus in the editor while its value is not found in the
                    ' catalog.
                    e.Cancel = Not CLS_Funciones.ExistsInCatalog(sender)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show($"TipoContenedorButtonEdit_Validating: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub SetupCapture()
        ShowHideField(TipoContenedorLayoutControlItem, "TipoContenedor", CLS_Enumeradores.eCartaPorteSeccion.Contenedor)
        ShowHideField(MatriculaLayoutControlItem, "MatriculaContenedor", CLS_Enumeradores.eCartaPorteSeccion.Contenedor)
        ShowHideField(NumPrecintoLayoutControlItem, "NumPrecinto", CLS_Enumeradores.eCartaPorteSeccion.Contenedor)
    End Sub

    Private Sub SetControlsValues()
        Try
            If ContenedorInfo Is Nothing Then ContenedorInfo = New CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info

            With ContenedorInfo
                TipoContenedorButtonEdit.Text = .TipoContenedor
                MatriculaContenedorTextEdit.Text = .MatriculaContenedor
                NumPrecintoTextEdit.Text = .NumPrecinto
            End With

        Catch ex As Exception
            Throw New Exception($"SetControlsValues: {ex.Message}")
        End Try
    End Sub

    Private Sub GetControlsValues()
        Try
            With ContenedorInfo
                .TipoContenedor = TipoContenedorButtonEdit.Text.Trim
                .MatriculaContenedor = MatriculaContenedorTextEdit.Text.Trim
                .NumPrecinto = NumPrecintoTextEdit.Text.Trim
            End With

        Catch ex As Exception
            Throw New Exception($"GetControlsValues: {ex.Message}")
        End Try
    End Sub

    Private Function FormIsValid() As Boolean
        Try
            ' With no constraints, Validating runs on every child, including the container-type
            ' handler above.
            Me.ValidateChildren(ValidationConstraints.None)

            ' The helper checks report failure by throwing, and the Catch turns that exception
            ' into a message and False.
            CLS_Funciones.VerifyHelpsValues(FieldsControls)

            CLS_Funciones.FieldIsValid(TipoContenedorLayoutControlItem)
            CLS_Funciones.FieldIsValid(MatriculaLayoutControlItem)
            CLS_Funciones.FieldIsValid(NumPrecintoLayoutControlItem)

            ' Reached only when none of the checks above threw.
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Muestra el libro con sus datos en forma de selector
    ''' </summary>
    Private Sub ShowHelp(sender As Object, filter As String)
        ' Shares the bEnableEvents flag with accept, so a lookup cannot start while accept runs or
        ' while another lookup is open.
        If Me.bEnableEvents Then
            Me.bEnableEvents = False

            Try
                ShowHelp_GetData(sender, filter)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Function ShowHelp_GetData(sender As Object, filter As String) As DataRow
        Try
            Dim textEdit = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)

            Dim fi = TryCast(textEdit.Tag, CLS_Field_Info)
            ' The editor's Tag supplies the catalog name and the key column used below.
            Dim dt = GetHelpTable(fi.HelpBookName, filter)
            Dim drfilter As DataRow = CLS_Funciones.ShowHelp(fi.HelpBookName, dt, textEdit.Text)

            ' If no row is chosen, the editor text is left as it was.
            If drfilter IsNot Nothing Then
                textEdit.Text = CStr(drfilter.Item(fi.HelpKeyFieldName))
            End If

            Return drfilter
        Catch ex As Exception
            Throw New Exception($"ShowHelp: {ex.Message}")
        End Try
    End Function

    Public Function GetHelpTable(catalogo As String, filter As String) As DataTable
        If ds_helps Is Nothing Then ds_helps = New DataSet("Ayudas")
        ' A non-blank filter discards the cached table so that it is fetched again with the
        ' filter. For example, ("X", "") fetches and caches, a second ("X", "") returns the cache,
        ' and ("X", "abc") refetches; that filtered table then answers later blank calls.
        If ds_helps.Tables.Contains(catalogo) AndAlso Not String.IsNullOrWhiteSpace(filter) Then ds_helps.Tables.Remove(catalogo)
        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        End If

        Dim dt As DataTable = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
        ' Later calls find this table only if its TableName equals catalogo.
        ds_helps.Tables.Add(dt)

        Return dt
    End Function

    ''' <summary>Muestra u oculta el campo de acuerdo a su requerimiento como obligatorio en el documento de la Carta Porte.</summary>
    Public Sub ShowHideField(item As DevExpress.XtraLayout.LayoutControlItem, fieldname As String, section As CLS_Enumeradores.eCartaPorteSeccion)
        If CamposCartaPorte Is Nothing Then
            Dim oBAL = New CLS_OperacionCartaPorte_BAL

            CamposCartaPorte = oBAL.GetCamposCartaPorte()
        End If

        ' TipoTransporte, the field list, the field name and the section decide whether the layout
        ' item is shown.
        CLS_Funciones.ShowHideField(TipoTransporte, CamposCartaPorte, item, fieldname, section)

        If FieldsControls Is Nothing Then FieldsControls = New List(Of Control)
        ' The control is added whether or not the field ends up visible, and a repeated call adds
        ' it again.
        FieldsControls.Add(item.Control)
    End Sub
End Class
End Namespace
