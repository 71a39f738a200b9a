' Implements a modal dialog for editing one container record: its container type, empty container
' weight and net merchandise weight. On load, each of the three layout items is shown or hidden
' according to the railway field configuration, and its editor is collected for later checks. On
' first activation, the record's values are copied into the editors. Accept validates the editors,
' writes their values back into the same record and closes the dialog with OK. The container type
' editor opens a catalog lookup whose tables are cached in ds_helps.
Imports LORVAVEX.MINETRA.WinForms
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports CartaPorte.Classes
Imports CLS_Funciones = CartaPorte.Classes.CLS_Funciones
Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General
Imports CartaPorteCore.General.CLS_Enumeradores

Namespace Forms
Public Class xCPC280010
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Controles del Formulario"

    ''' <summary>
    ''' Editors registered by ShowHideField, in the order SetupCapture calls it; FormIsValid checks
    ''' their lookup values as a group.
    ''' </summary>
    Private FieldsControls As New List(Of Control)
    ''' <summary>
    ''' Field configuration loaded once on the first ShowHideField call and reused for the other
    ''' fields.
    ''' </summary>
    Private CamposCartaPorte As List(Of CLS_Field_Info)

#End Region

#Region "Propiedades"

    Public Property ContenedorInfo As CLS_CartaPorteTransporteFerroviarioCarro_Info.CLS_Contenedor_Info

    ''' <summary>
    ''' Lookup tables cached by catalog name; created on first use if the caller assigned none.
    ''' </summary>
    Public Property ds_helps As DataSet

#End Region

    Private Sub xCPC280010_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name
            SetupCapture()

        Catch ex As Exception
            MessageBox.Show(String.Format("xCPC280010_Load: {0}", ex.Message), "Información",
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub xCPC280010_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' The flag is cleared before loading, so editor values are set only on the first
        ' activation and not every time the form regains focus.
        If bStart Then
            bStart = False
            Try
                SetControlsValues()
            Catch ex As Exception
                MessageBox.Show(String.Format("xCPC280010_Activated: {0}", ex.Message), "Información",
                           MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally

            End Try

        End If

    End Sub

    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick
        ' Guards against re-entry, such as a second click while validation or its message box is
        ' still running; Finally always re-arms it.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    If FormIsValid() Then
                        GetControlsValues()
                        ' Setting DialogResult on a modal form closes it, so the caller only sees
                        ' OK after the values were written back.
                        Me.DialogResult = DialogResult.OK
                    End If
                Catch ex As Exception
                    MessageBox.Show(String.Format("AceptarBarButtonItem_ItemClick: {0}", ex.Message), "Información",
                           MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try

            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

#Region "Programación de Ayudas, Validaciones, etc."

    Private Sub TipoContenedorButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TipoContenedorButtonEdit.ButtonClick
        ShowHelp(sender, String.Empty)
    End Sub

    Private Sub ButtonEdit_Validating(sender As Object, e As CancelEventArgs) Handles TipoContenedorButtonEdit.Validating
        Try
            Dim CB As ButtonEdit = CType(sender, ButtonEdit)
            ' Blank text skips the catalog check, so leaving the field empty is never rejected
            ' here.
            If Not String.IsNullOrWhiteSpace(CB.Text) Then
                Dim lCampo_Info As CLS_Field_Info = TryCast(CB.Tag, CLS_Field_Info)
                If Not lCampo_Info Is Nothing Then
                    ' Cancelling keeps focus in the editor until the typed value exists in its
                    ' catalog.
                    e.Cancel = Not CLS_Funciones.ExistsInCatalog(sender)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("ButtonEdit_Validating: {0}", ex.Message), "Información",
                         MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
    End Sub

#End Region

    Private Sub SetupCapture()

        ShowHideField(TipoContenedorLayoutControlItem, "TipoContenedor", eCartaPorteSeccion.ContenedorCarta)
        ShowHideField(PesoContenedorVacioLayoutControlItem, "PesoContenedorVacio", eCartaPorteSeccion.ContenedorCarta)
        ShowHideField(PesoNetoMercanciaLayoutControlItem, "PesoNetoMercancia", eCartaPorteSeccion.ContenedorCarta)

    End Sub

    Private Sub SetControlsValues()
        Try
            ' A new empty record lets GetControlsValues write its values later even when the
            ' caller passed none.
            If ContenedorInfo Is Nothing Then
                ContenedorInfo = New CLS_CartaPorteTransporteFerroviarioCarro_Info.CLS_Contenedor_Info
            End If

            With ContenedorInfo
                TipoContenedorButtonEdit.Text = .TipoContenedor
                PesoContenedorVacioSpinEdit.Value = .PesoContenedorVacio
                PesoNetoMercanciaSpinEdit.Value = .PesoNetoMercancia
            End With
        Catch ex As Exception
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message))
        Finally

        End Try

    End Sub

    Private Sub GetControlsValues()
        Try

            With ContenedorInfo
                ' The type is trimmed on save, so leading or trailing spaces are not stored.
                .TipoContenedor = TipoContenedorButtonEdit.Text.Trim
                .PesoContenedorVacio = PesoContenedorVacioSpinEdit.Value
                .PesoNetoMercancia = PesoNetoMercanciaSpinEdit.Value
            End With
        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message))
        Finally
        End Try
    End Sub

    Private Function FormIsValid() As Boolean
        Try
            ' ValidationConstraints.None validates every child control, which fires
            ' ButtonEdit_Validating; the Boolean result is ignored, and the checks below decide
            ' validity.
            Me.ValidateChildren(ValidationConstraints.None)
            ' The helper calls report a failure by throwing; the message is shown and the method
            ' returns False, so nothing is written back.
            CLS_Funciones.VerifyHelpsValues(FieldsControls)
            CLS_Funciones.FieldIsValid(TipoContenedorLayoutControlItem)
            CLS_Funciones.FieldIsValid(PesoContenedorVacioLayoutControlItem)
            CLS_Funciones.FieldIsValid(PesoNetoMercanciaLayoutControlItem)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Return False
        End Try

    End Function

#Region "Métodos Públicos para el Control de las Ayudas"

    Private Sub ShowHelp(ByVal sender As Object, ByVal filter As String)
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ShowHelp_GetData(sender, filter)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Function ShowHelp_GetData(ByVal sender As Object, ByVal filter As String) As DataRow
        Try
            ' The editor's Tag must hold a CLS_Field_Info; it supplies the catalog name and the
            ' key column that is copied into the text.
            Dim Cb As ButtonEdit = CType(sender, ButtonEdit)
            Dim lCampo_Info As CLS_Field_Info = TryCast(Cb.Tag, CLS_Field_Info)

            Dim dtbl As DataTable = GetHelpTable(lCampo_Info.HelpBookName, filter)
            Dim row As DataRow = CLS_Funciones.ShowHelp(lCampo_Info.HelpBookName, dtbl, Cb.Text)
            If Not row Is Nothing Then
                ' Only the key column of the selected row is written back; a cancelled lookup
                ' returns Nothing and leaves the text unchanged.
                Cb.Text = row(lCampo_Info.HelpKeyFieldName)
            End If
            Return row
        Catch ex As Exception
            Throw New Exception(String.Format("ShowHelp: {0}", ex.Message))
        Finally
        End Try
    End Function

    Private Function GetHelpTable(ByVal catalogo As String, filter As String) As DataTable
        If ds_helps Is Nothing Then
            ds_helps = New DataSet("Ayudas")
        End If
        ' A non-blank filter discards the cached table so it is reloaded with that filter. For
        ' example, a call with "" loads and caches the catalog; a later call with "A" replaces it
        ' with the filtered table; a following call with "" returns that filtered table from the
        ' cache.
        If ds_helps.Tables.Contains(catalogo) AndAlso Not String.IsNullOrWhiteSpace(filter) Then
            ds_helps.Tables.Remove(catalogo)
        End If

        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        Else
            Dim dtable As DataTable = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ds_helps.Tables.Add(dtable)
            Return dtable
        End If
    End Function

    Public Sub ShowHideField(ByVal item As LayoutControlItem, fieldname As String, section As eCartaPorteSeccion)
        If CamposCartaPorte Is Nothing Then
            Dim oCP_BAL As New CLS_OperacionCartaPorte_BAL
            CamposCartaPorte = oCP_BAL.GetCamposCartaPorte()
        End If

        ' Visibility is decided for railway transport within the given section.
        CLS_Funciones.ShowHideField(eTipoTransporte.Ferroviario, CamposCartaPorte, item, fieldname, section)
        If FieldsControls Is Nothing Then
            FieldsControls = New List(Of Control)
        End If
        ' The editor is registered whether the field ends up shown or hidden.
        FieldsControls.Add(item.Control)
    End Sub

#End Region

End Class

End Namespace
