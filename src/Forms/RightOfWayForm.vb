' A dialog for editing one rail right-of-way record, holding a type code and a paid mileage value.
' On load, the field catalog for rail transport decides which of the two layout items are shown,
' and their controls are registered for validation. On first activation, the record is copied into
' the editors. If no record was supplied, an empty one is created first. Accept runs the child
' validators and shared checks, which report problems by throwing; a failure keeps the dialog
' open, while success writes the editors back into the same record and returns OK. The type
' editor's button opens a catalog help whose tables are cached in ds_helps.
Imports CartaPorte.Classes
Imports CLS_Funciones = CartaPorte.Classes.CLS_Funciones
Imports eFacturasCore.General
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores
Imports eFacturasCore.CFDI
Imports eFacturasCore.EntityObjects
Imports CartaPorteCore.General
Imports CartaPorte.Forms

Namespace Forms
Public Class RightOfWayForm
    ''' <summary>
    ''' May be Nothing on entry, in which case SetControlsValues creates one. GetControlsValues
    ''' writes into that same instance, so the caller reads the result from this property after OK.
    ''' </summary>
    Public Property DerechoDePasoInfo As CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info
    ''' <summary>
    ''' Catalog help tables, keyed by catalog name. Being public, a caller can pass in a set with
    ''' tables already loaded; otherwise it is created lazily in GetHelpTable.
    ''' </summary>
    Public Property ds_helps As DataSet

#Region "Variables Privadas"
    ''' <summary>
    ''' Holds the control of each field passed through ShowHideField; they are handed to
    ''' VerifyHelpsValues when the form is validated.
    ''' </summary>
    Private FieldsControls As New List(Of Control)
    ''' <summary>
    ''' Loaded from the business layer on the first ShowHideField call and reused for later calls.
    ''' </summary>
    Private CamposCartaPorte As List(Of CLS_Field_Info)
#End Region

#Region "Form Events"
    Private Sub RightOfWayForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name

            SetupCapture()
        Catch ex As Exception
            MessageBox.Show($"RightOfWayForm_Load: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub RightOfWayForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Only the first activation loads values, so returning focus to the form doesn't overwrite
        ' the user's edits.
        If bStart Then
            bStart = False
            Try
                SetControlsValues()

            Catch ex As Exception
                MessageBox.Show($"RightOfWayForm_Activated: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub
#End Region

#Region "Control Events"
    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick
        ' Clearing the flag blocks ShowHelp and repeated clicks while accepting; Finally restores
        ' it even when an exception escapes.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                If FormIsValid() Then
                    GetControlsValues()

                    ' Setting DialogResult closes a modal dialog; when validation fails nothing is
                    ' set and the dialog stays open.
                    Me.DialogResult = DialogResult.OK

                End If

            Catch ex As Exception
                MessageBox.Show($"AceptarBarButtonItem_ItemClick: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub TipoDerechoDePasoButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TipoDerechoDePasoButtonEdit.ButtonClick
        ShowHelp(sender, String.Empty)
    End Sub
    ''' <summary>
    ''' Empty text passes. Nonempty text must exist in the catalog, or e.Cancel keeps focus in the
    ''' editor. A control whose Tag isn't a CLS_Field_Info is not checked.
    ''' </summary>
    Private Sub ButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TipoDerechoDePasoButtonEdit.Validating
        Try
            Dim mycontrol As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

            If Not String.IsNullOrWhiteSpace(mycontrol.Text) Then

                Dim field As CLS_Field_Info = TryCast(mycontrol.Tag, CLS_Field_Info)
                If field IsNot Nothing Then
                    e.Cancel = Not CLS_Funciones.ExistsInCatalog(sender)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show($"ButtonEdit_Validating: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "Methods"

    Private Sub SetupCapture()
        ' Field names come from NameOf on the record's properties, so renaming a property changes
        ' the name looked up in the field list.
        ShowHideField(TipoDerechoDePasoLayoutControlItem, NameOf(CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info.TipoDerechoDePaso), eCartaPorteSeccion.Cct_Complementos)
        ShowHideField(KilometrajePagadoLayoutControlItem, NameOf(CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info.KilometrajePagado), eCartaPorteSeccion.Cct_Complementos)

    End Sub

    Private Sub SetControlsValues()
        Try
            If DerechoDePasoInfo Is Nothing Then
                DerechoDePasoInfo = New CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info
            End If

            With DerechoDePasoInfo
                TipoDerechoDePasoButtonEdit.Text = .TipoDerechoDePaso
                KilometrajePagadoSpinEdit.Value = .KilometrajePagado
            End With

        Catch ex As Exception
            ' Rewrapping prefixes the method name, so the user sees e.g.
            ' "RightOfWayForm_Activated: SetControlsValues: …".
            Throw New Exception($"SetControlsValues: {ex.Message}")
        End Try

    End Sub

    Private Sub GetControlsValues()
        Try

            ' Relies on SetControlsValues having created the record during activation.
            With DerechoDePasoInfo
                .TipoDerechoDePaso = TipoDerechoDePasoButtonEdit.Text.Trim
                .KilometrajePagado = KilometrajePagadoSpinEdit.Value
            End With

        Catch ex As Exception
            Throw New Exception($"GetControlsValues: {ex.Message}")
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when no check threw; a thrown message is shown and False is returned.
    ''' ValidationConstraints.None raises Validating on every child control, including hidden or
    ''' disabled ones.
    ''' </summary>
    Private Function FormIsValid() As Boolean
        Try
            Me.ValidateChildren(ValidationConstraints.None)
            CLS_Funciones.VerifyHelpsValues(FieldsControls)
            CLS_Funciones.FieldIsValid(TipoDerechoDePasoLayoutControlItem)
            CLS_Funciones.FieldIsValid(KilometrajePagadoLayoutControlItem)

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
    ''' <summary>
    ''' Expects the editor's Tag to hold a CLS_Field_Info. It returns Nothing when the help closes
    ''' without a choice. When a row is chosen, the editor's text becomes that row's column named by
    ''' HelpKeyFieldName.
    ''' </summary>
    Private Function ShowHelp_GetData(sender As Object, filter As String) As DataRow
        Try
            Dim mycontrol As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim field As CartaPorteCore.EntityObjects.CLS_Field_Info = TryCast(mycontrol.Tag, CartaPorteCore.EntityObjects.CLS_Field_Info)
            Dim tbl As DataTable = GetHelpTable(field.HelpBookName, filter)
            Dim dr As DataRow = CartaPorte.Classes.CLS_Funciones.ShowHelp(field.HelpBookName, tbl, mycontrol.Text)
            If dr IsNot Nothing Then
                mycontrol.Text = CType(dr(field.HelpKeyFieldName), String)
            End If
            Return dr
        Catch ex As Exception
            Throw New Exception($"ShowHelp: {ex.Message}")
        End Try
    End Function

    ''' <summary>
    ''' A blank filter reuses a cached table for the catalog. A nonblank filter drops the cached
    ''' table and loads it again with the filter, and that filtered table stays cached. Example:
    ''' calls with "", then "a", then "" return the full table, then the filtered table, then the
    ''' filtered table again.
    ''' </summary>
    Private Function GetHelpTable(catalogo As String, filter As String) As DataTable
        If ds_helps Is Nothing Then
            ds_helps = New DataSet("Ayudas")
        End If
        If ds_helps.Tables.Contains(catalogo) AndAlso Not String.IsNullOrWhiteSpace(filter) Then
            ds_helps.Tables.Remove(catalogo)
        End If

        If ds_helps.Tables.Contains(catalogo) Then
            Return ds_helps.Tables(catalogo)
        Else
            Dim tbl As DataTable = CartaPorteCore.BusinessLayer.CLS_Catalogos_BAL.GetSimpleHelpTable(catalogo, filter)
            ' The table is stored under its own TableName, so Contains(catalogo) finds it later
            ' only if the business layer names it after the catalog.
            ds_helps.Tables.Add(tbl)
            Return tbl
        End If

    End Function

    Private Sub ShowHideField(item As DevExpress.XtraLayout.LayoutControlItem, fieldname As String, section As eCartaPorteSeccion)

        If CamposCartaPorte Is Nothing Then
            Dim BAL As New CartaPorteCore.BusinessLayer.CLS_OperacionCartaPorte_BAL
            CamposCartaPorte = BAL.GetCamposCartaPorte()
        End If

        ' Visibility is decided by the shared helper from rail transport, the loaded field list,
        ' the field name and the section.
        CartaPorte.Classes.CLS_Funciones.ShowHideField(eTipoTransporte.Ferroviario, CamposCartaPorte, item, fieldname, section)
        If FieldsControls Is Nothing Then
            FieldsControls = New List(Of Control)
        End If
        ' The control is registered whether the item ends up shown or hidden.
        FieldsControls.Add(item.Control)


    End Sub

#End Region


End Class
End Namespace
