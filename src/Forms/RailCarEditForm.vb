' Edits one rail car record. On load, the field configuration decides which of the four layout
' items are shown. On the first activation, the values in CarroInfo are copied into the editors
' and its container list is bound to the grid. Containers are added or edited through an
' xCPC280010 dialog, or deleted in the grid, and every change goes straight into that same list.
' Accept validates, writes the four scalar fields back to CarroInfo and closes with OK. The
' car-type editor opens a catalog help whose tables are cached in ds_helps, and most handlers use
' the bEnableEvents flag to ignore reentry while one is already running.
Imports System.ComponentModel
Imports CartaPorte.Classes
Imports CLS_Funciones = CartaPorte.Classes.CLS_Funciones
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General
Imports CartaPorteCore.General.CLS_Constantes
Imports CartaPorteCore.General.CLS_Enumeradores
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout

Namespace Forms
Public Class RailCarEditForm
    ''' <summary>
    ''' Holds the editor of every layout item passed through ShowHideField, so VerifyHelpsValues can
    ''' check them all when the user accepts.
    ''' </summary>
    Private FieldsControls As List(Of Control) = New List(Of Control)
    ''' <summary>
    ''' Loaded on the first ShowHideField call and reused by the calls after it, so the
    ''' configuration is fetched once per form.
    ''' </summary>
    Private CamposCartaPorte As List(Of CLS_Field_Info)

#Region "Propiedades"
    Private _CarroInfo As CLS_CartaPorteTransporteFerroviarioCarro_Info
    ''' <summary>
    ''' Edited in place. If it is Nothing at first activation, a new instance is created, so after
    ''' OK the caller reads the result from this property. Container changes land in its
    ''' Contenedores list at once, even if the form is not accepted, but the scalar fields are
    ''' written only on accept.
    ''' </summary>
    Public Property CarroInfo As CLS_CartaPorteTransporteFerroviarioCarro_Info
        Get
            Return _CarroInfo
        End Get
        Set(value As CLS_CartaPorteTransporteFerroviarioCarro_Info)
            _CarroInfo = value
        End Set
    End Property

    Private _ds_helps As DataSet
    ''' <summary>
    ''' Public, so a caller can supply catalog tables already loaded or read back the ones this form
    ''' loaded. GetHelpTable creates it when it is Nothing.
    ''' </summary>
    Public Property ds_helps As DataSet
        Get
            Return _ds_helps
        End Get
        Set(value As DataSet)
            _ds_helps = value
        End Set
    End Property
#End Region

#Region "Form"
    ''' <summary>
    ''' Only sets field visibility here. Values are filled in later, by Activated.
    ''' </summary>
    Private Sub RailCarEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name
            'Capturar
            SetupCapture()
        Catch ex As Exception
            MessageBox.Show($"RailCarEditForm_Load: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub RailCarEditForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' bStart lets values load only once. Without it, coming back from the container dialog
        ' would reactivate the form, reset the editors and rebind the grid.
        If bStart Then
            bStart = False
            Try
                SetControlsValues()
            Catch ex As Exception
                MessageBox.Show($"RailCarEditForm_Activated: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick
        ' Reentry guard. The Finally block restores the flag even when validation or saving
        ' throws.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    ' Values are copied back only after validation passes. Setting DialogResult
                    ' then closes the modal form.
                    If FormIsValid() Then
                        GetControlsValues()
                        DialogResult = DialogResult.OK
                    End If
                Catch ex As Exception
                    MessageBox.Show($"AceptarBarButtonItem_ItemClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub AgregarSimpleButton_Click(sender As Object, e As EventArgs) Handles AgregarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    Using form = New xCPC280010
                        If form.ShowDialog = DialogResult.OK Then
                            ' The grid's data source is the Contenedores list set in
                            ' SetControlsValues. A plain List raises no change notifications, so
                            ' RefreshData is needed to show the added row.
                            Dim contenedores = TryCast(ContenedoresGridView.DataSource, List(Of CLS_CartaPorteTransporteFerroviarioCarro_Info.CLS_Contenedor_Info))
                            contenedores.Add(form.ContenedorInfo)
                            Me.ContenedoresGridView.RefreshData()
                        End If
                    End Using
                Catch ex As Exception
                    MessageBox.Show($"AgregarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub EditarSimpleButton_Click(sender As Object, e As EventArgs) Handles EditarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    ' The focused row is the list element itself, so the edits below reach
                    ' CarroInfo.Contenedores directly.
                    Dim contenedorinfo = TryCast(ContenedoresGridView.GetFocusedRow, CLS_CartaPorteTransporteFerroviarioCarro_Info.CLS_Contenedor_Info)
                    If contenedorinfo IsNot Nothing Then
                        Using form = New xCPC280010
                            form.ContenedorInfo = contenedorinfo
                            If form.ShowDialog = DialogResult.OK Then
                                ' Copies every public property back by reflection instead of
                                ' replacing the element. The grid and CarroInfo then keep the same
                                ' object reference.
                                For Each item In GetType(CLS_CartaPorteTransporteFerroviarioCarro_Info.CLS_Contenedor_Info).GetProperties
                                    Dim val As Object = item.GetValue(form.ContenedorInfo)
                                    item.SetValue(contenedorinfo, val)
                                Next
                                Me.ContenedoresGridView.RefreshData()
                            End If
                        End Using
                    End If
                Catch ex As Exception
                    MessageBox.Show($"EditarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub BorrarSimpleButton_Click(sender As Object, e As EventArgs) Handles BorrarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    ' Counts only data rows, because group rows are filtered out. The user must
                    ' also confirm before DeleteSelectedRows removes the rows from the bound list.
                    If Me.GetSelectedRows(Me.ContenedoresGridView).Count > 0 Then
                        If MessageBox.Show("¿Borrar el registro seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then Me.ContenedoresGridView.DeleteSelectedRows()
                    End If
                Catch ex As Exception
                    MessageBox.Show($": {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub TipoCarroButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TipoCarroButtonEdit.ButtonClick
        ' An empty filter lets GetHelpTable reuse a cached table instead of querying again.
        Me.ShowHelp(sender, String.Empty)
    End Sub

    ''' <summary>
    ''' Blank text passes. Only editors tagged with a CLS_Field_Info are checked against their
    ''' catalog, and setting e.Cancel keeps focus on the editor.
    ''' </summary>
    Private Sub ButtonEdit_Validating(sender As Object, e As CancelEventArgs) Handles TipoCarroButtonEdit.Validating
        Try
            Dim edit = DirectCast(sender, ButtonEdit)
            If Not String.IsNullOrWhiteSpace(edit.Text) Then
                Dim fieldinfo = TryCast(edit.Tag, CLS_Field_Info)
                If fieldinfo IsNot Nothing Then e.Cancel = Not CLS_Funciones.ExistsInCatalog(sender)
            End If
        Catch ex As Exception
            MessageBox.Show($"ButtonEdit_Validating: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region
#Region "Core"
    Private Sub SetupCapture()
        ' Each call also adds the item's editor to FieldsControls, so these four lines define
        ' which editors are verified on accept.
        ShowHideField(TipoCarroLayoutControlItem, "TipoCarro", eCartaPorteSeccion.CarroTransporteFerroviario)
        ShowHideField(MatriculaLayoutControlItem, "MatriculaCarro", eCartaPorteSeccion.CarroTransporteFerroviario)
        ShowHideField(GuiaLayoutControlItem, "GuiaCarro", eCartaPorteSeccion.CarroTransporteFerroviario)
        ShowHideField(ToneladasNetasLayoutControlItem, "ToneladasNetasCarro", eCartaPorteSeccion.CarroTransporteFerroviario)
    End Sub

    Private Sub SetControlsValues()
        Try
            If CarroInfo Is Nothing Then CarroInfo = New CLS_CartaPorteTransporteFerroviarioCarro_Info
            With CarroInfo
                TipoCarroButtonEdit.Text = .TipoCarro
                MatriculaCarroTextEdit.Text = .MatriculaCarro
                GuiaCarroTextEdit.Text = .GuiaCarro
                ToneladasNetasCarroSpinEdit.Value = .ToneladasNetasCarro
                ' Creates the list when it is missing, so the grid is bound to the very list
                ' CarroInfo holds and adds through the grid reach the record.
                If .Contenedores Is Nothing Then .Contenedores = New List(Of CLS_CartaPorteTransporteFerroviarioCarro_Info.CLS_Contenedor_Info)
                ContenedoresGridControl.DataSource = .Contenedores
            End With
        Catch ex As Exception
            Throw New Exception($"SetControlsValues: {ex.Message}")
        End Try
    End Sub

    Private Sub GetControlsValues()
        Try
            With CarroInfo
                ' Text values are trimmed before storing. The tonnage is taken from the spin
                ' editor's numeric Value.
                .TipoCarro = TipoCarroButtonEdit.Text.Trim
                .MatriculaCarro = MatriculaCarroTextEdit.Text.Trim
                .GuiaCarro = GuiaCarroTextEdit.Text.Trim
                .ToneladasNetasCarro = ToneladasNetasCarroSpinEdit.Value
            End With
        Catch ex As Exception
            Throw New Exception($"GetControlsValues: {ex.Message}")
        End Try
    End Sub

    Private Function FormIsValid() As Boolean
        Try
            ' ValidationConstraints.None raises Validating on all child controls, including the
            ' catalog check, but its result is ignored here. False is returned only when one of
            ' these calls throws, and that exception's message is shown to the user.
            ValidateChildren(ValidationConstraints.None)
            CLS_Funciones.VerifyHelpsValues(FieldsControls)
            CLS_Funciones.FieldIsValid(TipoCarroLayoutControlItem)
            CLS_Funciones.FieldIsValid(MatriculaLayoutControlItem)
            CLS_Funciones.FieldIsValid(GuiaLayoutControlItem)
            CLS_Funciones.FieldIsValid(ToneladasNetasLayoutControlItem)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Group rows are skipped, so callers see only handles of real data rows.
    ''' </summary>
    Private Function GetSelectedRows(gv As GridView) As List(Of Integer)
        Dim rowhandles As New List(Of Integer)
        For Each rowhandle In gv.GetSelectedRows
            If Not gv.IsGroupRow(rowhandle) Then rowhandles.Add(rowhandle)
        Next
        Return rowhandles
    End Function
#End Region
#Region "Helps"
    ''' <summary>
    ''' Shares the reentry flag with the other handlers, so a help cannot open while another action
    ''' is still running.
    ''' </summary>
    Private Sub ShowHelp(sender As Object, filter As String)
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Try
                    ShowHelp_GetData(sender, filter)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Function ShowHelp_GetData(sender As Object, filter As String) As DataRow
        Try
            Dim edit = DirectCast(sender, ButtonEdit)
            Dim fieldinfo = TryCast(edit.Tag, CLS_Field_Info)
            ' The editor's Tag supplies the catalog name, HelpBookName, which also serves as the
            ' key in the ds_helps table cache.
            Dim table = GetHelpTable(fieldinfo.HelpBookName, filter)
            Dim row = CLS_Funciones.ShowHelp(fieldinfo.HelpBookName, table, edit.Text)
            ' When a row is picked, its key column replaces the editor text. When the help returns
            ' Nothing, the text is left as it was.
            If row IsNot Nothing Then edit.Text = CStr(row(fieldinfo.HelpKeyFieldName))
            Return row
        Catch ex As Exception
            Throw New Exception($"ShowHelp: {ex.Message}")
        End Try
    End Function

    ''' <summary>
    ''' Returns a cached table unless a non-blank filter is given. In that case the cached table is
    ''' dropped and reloaded with the filter, and the filtered table stays cached. For example,
    ''' calling ("X", "") loads and caches the full table, ("X", "A") replaces it with a filtered
    ''' one, and a later ("X", "") returns that filtered table.
    ''' </summary>
    Private Function GetHelpTable(catalogo As String, filter As String) As DataTable
        If ds_helps Is Nothing Then ds_helps = New DataSet("Ayudas")
        If ds_helps.Tables.Contains(catalogo) AndAlso Not String.IsNullOrWhiteSpace(filter) Then ds_helps.Tables.Remove(catalogo)
        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables.Item(catalogo)
        Else
            Dim table = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ds_helps.Tables.Add(table)
            Return table
        End If
    End Function
#End Region
#Region "Forms"
    ''' <summary>
    ''' Uses the rail transport type for every field. The item's control is added to FieldsControls
    ''' whether it ends up shown or hidden, and calling this twice for one item adds the control
    ''' twice.
    ''' </summary>
    Public Sub ShowHideField(item As LayoutControlItem, fieldname As String, section As eCartaPorteSeccion)
        If CamposCartaPorte Is Nothing Then
            Dim bal As New CLS_OperacionCartaPorte_BAL
            CamposCartaPorte = bal.GetCamposCartaPorte()
        End If
        CLS_Funciones.ShowHideField(eTipoTransporte.FERROVIARIO, CamposCartaPorte, item, fieldname, section)
        If FieldsControls Is Nothing Then FieldsControls = New List(Of Control)
        FieldsControls.Add(item.Control)
    End Sub
#End Region
End Class
End Namespace
