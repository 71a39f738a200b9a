' Edits a single trailer record of the federal road transport section. On load it shows or hides
' the subtype and plate layout items, using a field list that is fetched once. On first activation
' it copies the record's values into the editors. The subtype editor is checked against a catalog
' and can open a lookup that fills its text from the chosen row's key column. Accepting validates
' the form, writes the trimmed text back into the record and closes with OK only when every check
' passes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.General

Namespace Forms
Public Class TrailerEditForm

    ''' <summary>
    ''' ShowHideField adds the editor of each layout item it processes to this list, and FormIsValid
    ''' passes the list to VerifyHelpsValues.
    ''' </summary>
    Private FieldsControls As List(Of Control) = New List(Of Control)
    ''' <summary>
    ''' This is the record being edited. If it is still Nothing at first activation, a new one is
    ''' created, and GetControlsValues writes into it on accept.
    ''' </summary>
    Public Property RemolqueInfo As CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info

    ''' <summary>
    ''' Lookup tables are cached here by catalog name. The data set is created on first use by
    ''' GetHelpTable, or a caller can assign one.
    ''' </summary>
    Public Property ds_helps As DataSet
    ''' <summary>
    ''' The field list is loaded on the first ShowHideField call and reused for each later field.
    ''' </summary>
    Private CamposCartaPorte As List(Of CLS_Field_Info)

    Private Sub TrailerEditForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name

            SetupCapture()

        Catch ex As Exception
            MessageBox.Show(String.Format("xCPC240010_Load: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub TrailerEditForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Values are loaded only on the first activation, so later activations, such as returning
        ' from a lookup dialog, keep what the user typed.
        If bStart Then
            bStart = False
            Try

                SetControlsValues()

            Catch ex As Exception
                MessageBox.Show(String.Format("xCPC240010_Activated: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick

        ' The flag blocks re-entry while this handler or a lookup is running. Finally restores it
        ' even after an exception.
        If bEnableEvents Then
            bEnableEvents = False
            Try

                ' FormIsValid shows its own message and returns False on failure, so DialogResult
                ' stays unset and the form remains open.
                If FormIsValid() Then
                    GetControlsValues()
                    DialogResult = DialogResult.OK
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("AceptarBarButtonItem_ItemClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try
        End If

    End Sub

    Private Sub SubTipoRemolqueButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SubTipoRemolqueButtonEdit.Validating
        Try
            Dim button As ButtonEdit = DirectCast(sender, ButtonEdit)
            ' Blank text passes. Only non-blank text on an editor whose Tag holds a field
            ' descriptor is checked, and a failed check cancels so focus stays in the editor.
            If Not String.IsNullOrWhiteSpace(button.Text) Then
                Dim field As CLS_Field_Info = TryCast(button.Tag, CLS_Field_Info)

                If field IsNot Nothing Then
                    e.Cancel = Not Classes.CLS_Funciones.ExistsInCatalog(sender)

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("BienesTransportadosButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub SubTipoRemolqueButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles SubTipoRemolqueButtonEdit.ButtonClick
        ' An empty filter lets GetHelpTable return a cached table for this catalog.
        ShowHelp(sender, String.Empty)
    End Sub
#Region "Setup Controls"
    Private Sub SetControlsValues()
        Try
            If RemolqueInfo Is Nothing Then
                RemolqueInfo = New CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info
            End If

            With RemolqueInfo
                SubTipoRemolqueButtonEdit.Text = .SubTipoRemolque
                PlacaTextEdit.Text = .Placa
            End With

        Catch ex As Exception
            ' The method name is prefixed to the message so the caller's message shows where the
            ' failure happened.
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message))
        End Try
    End Sub

    Private Sub GetControlsValues()
        Try

            With RemolqueInfo
                .SubTipoRemolque = SubTipoRemolqueButtonEdit.Text.Trim()
                .Placa = PlacaTextEdit.Text.Trim()
            End With

        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message))
        End Try
    End Sub
#End Region
#Region "Setup Fields Control"
    Private Sub SetupCapture()

        ' Batching the visibility changes keeps the layout from recalculating per item. Finally
        ' ends the update even if loading the field list throws.
        LayoutControl1.BeginUpdate()
        Try
            ShowHideField(SubTipoRemolqueLayoutControlItem, "SubTipoRem", CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFederal)
            ShowHideField(PlacaLayoutControlItem, "Placa", CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFederal)
        Finally
            LayoutControl1.EndUpdate()
        End Try

    End Sub

    Private Function FormIsValid() As Boolean
        Try
            ' With no constraints every child is validated. Each check below throws on failure, so
            ' only the first failing message is shown and False is returned.
            Me.ValidateChildren(ValidationConstraints.None)

            Classes.CLS_Funciones.VerifyHelpsValues(FieldsControls)

            Classes.CLS_Funciones.FieldIsValid(SubTipoRemolqueLayoutControlItem)
            ' The plate check uses this custom message, which states the expected format:
            ' alphanumeric only, no hyphens or spaces, 6 to 7 characters.
            Classes.CLS_Funciones.FieldIsValid(PlacaLayoutControlItem, True, "El valor del campo [{0}] no es válido. Se deben registrar solo los caracteres alfanuméricos, sin guiones y espacios, con una longitud de 6 a 7 caracteres.")

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function

    Private Sub ShowHelp(sender As Object, filter As String)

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

    Private Function ShowHelp_GetData(sender As Object, filter As String) As DataRow
        Try

            Dim button As ButtonEdit = DirectCast(sender, ButtonEdit)
            Dim field As CLS_Field_Info = TryCast(button.Tag, CLS_Field_Info)
            Dim dt As DataTable = GetHelpTable(field.HelpBookName, filter)
            Dim row As DataRow = Classes.CLS_Funciones.ShowHelp(field.HelpBookName, dt, button.Text)

            If row IsNot Nothing Then
                ' The text changes only when a row is chosen, so a cancelled lookup leaves it as
                ' it was. The row is returned so callers can read other columns.
                button.Text = CStr(row.Item(field.HelpKeyFieldName))
            End If

            Return row

        Catch ex As Exception
            Throw New Exception(String.Format("ShowHelp: {0}", ex.Message))
        End Try
    End Function

    Public Function GetHelpTable(catalogo As String, filter As String) As DataTable

        If ds_helps Is Nothing Then
            ds_helps = New DataSet("Ayudas")
        End If

        ' A non-blank filter drops the cached table so a filtered one is fetched, and that
        ' filtered table then becomes the cached one. For example, a later call with an empty
        ' filter returns the filtered rows.
        If ds_helps.Tables.Contains(catalogo) AndAlso Not String.IsNullOrWhiteSpace(filter) Then
            ds_helps.Tables.Remove(catalogo)
        End If

        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        Else
            Dim dt As DataTable = CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ' The table is stored under its own TableName. Later calls find it in the cache only
            ' if that name equals catalogo.
            ds_helps.Tables.Add(dt)
            Return dt
        End If

    End Function

    Public Sub ShowHideField(item As DevExpress.XtraLayout.LayoutControlItem, fieldname As String, section As CLS_Enumeradores.eCartaPorteSeccion)
        If CamposCartaPorte Is Nothing Then
            Dim operaciones As New CLS_OperacionCartaPorte_BAL()
            CamposCartaPorte = operaciones.GetCamposCartaPorte()
        End If

        ' The shared routine decides visibility from the transport type, the field list and the
        ' section.
        Classes.CLS_Funciones.ShowHideField(CLS_Enumeradores.eTipoTransporte.AutoTransporteFederal, CamposCartaPorte, item, fieldname, section)

        If FieldsControls Is Nothing Then
            FieldsControls = New List(Of Control)
        End If
        ' The editor is added whether or not the item ends up visible. Calling this twice for the
        ' same item adds it twice.
        FieldsControls.Add(item.Control)

    End Sub
#End Region
End Class
End Namespace
