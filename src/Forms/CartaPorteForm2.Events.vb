' Event handlers for CartaPorteForm2: first-load setup, the add/edit/delete grid of
' CLS_CantidadTransporta_Info rows, catalog checks on lookup editors, and lookup buttons that fill
' related fields. Two flags from the rest of the class coordinate them. bStart makes
' SetControlsValues run on the first activation only, and bEnableEvents keeps a guarded handler
' from starting while another is still running. Accept runs FormIsValid, then GetControlsValues,
' and only then sets DialogResult to close the dialog. Each handler catches its own exceptions and
' shows the handler name with the message.
Imports LORVAVEX.Core.Application
Imports LORVAVEX.MINETRA.Core.CLS_Publicos
Imports System.ComponentModel
Imports CartaPorteCore.General
Imports CartaPorteCore.EntityObjects
Imports DevExpress.XtraEditors

Namespace Forms
Partial Public Class CartaPorteForm2
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region " Propiedades "

#End Region

#Region " Eventos "

    ''' <summary>
    ''' On an exception the message is shown but the form still opens, so anything set up after the
    ''' failing point is missing.
    ''' </summary>
    Private Sub CartaPorteForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            FormNameBarStaticItem.Caption = Me.Name
            Call SetupCapture()

        Catch ex As Exception

            MessageBox.Show(String.Format("CartaPorteForm2_Load: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    Private Sub CartaPorteForm2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' bStart is cleared before the Try, so if SetControlsValues fails it is not retried on
        ' later activations.
        If bStart Then

            bStart = False

            Try

                SetControlsValues()

            Catch ex As Exception

                MessageBox.Show(String.Format("CartaPorteForm2_Activated: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End Try

        End If

    End Sub

    Private Sub AgregarSimpleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AgregarSimpleButton.Click

        ' The guard is lowered for the whole handler and restored in Finally, so a second click or
        ' any other guarded handler is ignored while the dialog is open.
        If bEnableEvents Then

            bEnableEvents = False

            Try

                Using form As New CantidadTransportaForm

                    ' The dialog gets the same Ubicaciones as this form.
                    form.Ubicaciones = Ubicaciones

                    If form.ShowDialog() = DialogResult.OK Then

                        ' The grid's DataSource must be this list type. The new item is appended
                        ' to the list itself, and RefreshData is needed because a plain List
                        ' raises no change notification for the grid.
                        Dim infos As List(Of CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info) = TryCast(CantidadTransportaGridView.DataSource, List(Of CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info))

                        infos.Add(form.CantidadTransportaInfo)

                        CantidadTransportaGridView.RefreshData()

                    End If

                End Using

            Catch ex As Exception

                MessageBox.Show(String.Format("AgregarSimpleButton_Click: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                bEnableEvents = True

            End Try

        End If

    End Sub

    Private Sub EditarSimpleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditarSimpleButton.Click

        If bEnableEvents Then

            bEnableEvents = False

            Try

                ' No focused row means nothing to edit. Finally still re-enables events.
                Dim info As CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info = TryCast(CantidadTransportaGridView.GetFocusedRow, CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info)
                If info Is Nothing Then Return

                Using form As New CantidadTransportaForm

                    form.Ubicaciones = Ubicaciones

                    ' The dialog receives the focused row object itself.
                    form.CantidadTransportaInfo = info

                    If form.ShowDialog() = DialogResult.OK Then

                        ' Every public property of the dialog's result is copied onto the focused
                        ' object. The list keeps the same instance, and the grid only needs a
                        ' refresh. SetValue throws on a property without a setter, and that error
                        ' would land in the Catch below.
                        For Each propertyInfo As Reflection.PropertyInfo In GetType(CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info).GetProperties

                            Dim value As Object = propertyInfo.GetValue(form.CantidadTransportaInfo, Nothing)

                            propertyInfo.SetValue(info, value)

                        Next

                        CantidadTransportaGridView.RefreshData()

                    End If

                End Using

            Catch ex As Exception

                MessageBox.Show(String.Format("EditarSimpleButton_Click: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                bEnableEvents = True

            End Try

        End If

    End Sub

    Private Sub BorrarSimpleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BorrarSimpleButton.Click

        If bEnableEvents Then

            bEnableEvents = False

            Try

                ' The confirmation appears only when GetSelectedRows reports at least one row.
                ' Answering No leaves the grid unchanged.
                If GetSelectedRows(CantidadTransportaGridView).Count > 0 Then

                    If MessageBox.Show("¿Borrar el registro seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = DialogResult.Yes Then

                        CantidadTransportaGridView.DeleteSelectedRows()

                    End If

                End If

            Catch ex As Exception

                MessageBox.Show(String.Format("BorrarSimpleButton_Click: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                bEnableEvents = True

            End Try

        End If

    End Sub

    Private Sub CantidadTransportaGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CantidadTransportaGridView.DoubleClick

        Try

            ' Double-click is forwarded only when IsRow accepts the view. PerformClick reuses the
            ' Editar handler with its guard and focused-row check.
            If CartaPorte.Classes.CLS_Funciones.IsRow(CantidadTransportaGridView) Then

                EditarSimpleButton.PerformClick()

            End If

        Catch ex As Exception

            MessageBox.Show(String.Format("CantidadTransportaGridView_DoubleClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    Private Sub AceptarBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick

        If bEnableEvents Then

            bEnableEvents = False

            Try

                ' The form stays open when validation fails, and nothing is read from the
                ' controls. Setting DialogResult on a modal form closes it.
                If FormIsValid() Then

                    GetControlsValues()

                    Me.DialogResult = DialogResult.OK

                End If

            Catch ex As Exception

                MessageBox.Show(String.Format("AceptarBarButtonItem_ItemClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                bEnableEvents = True

            End Try

        End If

    End Sub

    ''' <summary>
    ''' One handler serves all eight lookup editors. Blank text always passes, and so does an editor
    ''' whose Tag is not a CLS_Field_Info. Setting e.Cancel keeps focus in the editor until
    ''' ExistsInCatalog accepts its text.
    ''' </summary>
    Private Sub ButtonEdit_Validating(sender As Object, e As CancelEventArgs) Handles UnidadPesoButtonEdit.Validating, FraccionArancelariaButtonEdit.Validating, MonedaButtonEdit.Validating, EmbalajeButtonEdit.Validating, ClaveMaterialPeligrosoButtonEdit.Validating, ClaveSTCCButtonEdit.Validating, BienesTransportadosButtonEdit.Validating, ClaveUnidadButtonEdit.Validating

        Try

            Dim buttonEdit As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

            If Not String.IsNullOrWhiteSpace(buttonEdit.Text) Then

                Dim fieldInfo As CLS_Field_Info = TryCast(buttonEdit.Tag, CLS_Field_Info)

                If fieldInfo IsNot Nothing Then

                    e.Cancel = Not CartaPorte.Classes.CLS_Funciones.ExistsInCatalog(sender)

                End If

            End If

        Catch ex As Exception

            MessageBox.Show(String.Format("ButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    Private Sub BienesTransportadosButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BienesTransportadosButtonEdit.ButtonClick

        If bEnableEvents Then

            bEnableEvents = False

            Try

                ' The picked catalog row comes back as a DataRow. Nothing means no selection, and
                ' the dependent fields are left as they were.
                Dim udr As DataRow = ShowHelp_GetData(sender, String.Empty)

                If udr IsNot Nothing Then

                    DescripcionTextEdit.Text = udr.Item("DESCRIPCION").ToString.Trim

                    Dim s1 As String = udr.Item("MATERIAL_PELIGROSO").ToString.Trim

                    ' The catalog text decides whether the user may choose. "0,1" contains both
                    ' digits, so the check box is enabled and left as it is. "0" locks it
                    ' unchecked. "1" locks it checked, and so does any text with no "0", including
                    ' an empty value.
                    If s1.Contains("0") AndAlso s1.Contains("1") Then

                        MaterialPeligrosoCheckEdit.Enabled = True

                    Else

                        MaterialPeligrosoCheckEdit.Enabled = False

                        If s1.Contains("0") Then

                            MaterialPeligrosoCheckEdit.Checked = False

                        Else

                            MaterialPeligrosoCheckEdit.Checked = True

                        End If

                    End If

                End If

            Catch ex As Exception

                MessageBox.Show(String.Format("BienesTransportadosButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                bEnableEvents = True

            End Try

        End If

    End Sub

    Private Sub ClaveSTCCButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ClaveSTCCButtonEdit.ButtonClick

        ' Unlike the buttons that fill other fields, this one has no bEnableEvents guard and only
        ' calls ShowHelp.
        ShowHelp(sender, String.Empty)

    End Sub

    Private Sub ClaveUnidadButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ClaveUnidadButtonEdit.ButtonClick

        If bEnableEvents Then

            bEnableEvents = False

            Try

                Dim udr As DataRow = ShowHelp_GetData(sender, String.Empty)

                If udr IsNot Nothing Then

                    ' Only the "Nombre" column of the picked row is used, filling the unit name
                    ' beside the key.
                    UnidadTextEdit.Text = udr.Item("Nombre").ToString.Trim

                End If

            Catch ex As Exception

                MessageBox.Show(String.Format("ClaveUnidadButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                bEnableEvents = True

            End Try

        End If

    End Sub

    Private Sub MonedaButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles MonedaButtonEdit.ButtonClick

        ' Same pattern: no guard and no extra fields filled.
        ShowHelp(sender, String.Empty)

    End Sub

    Private Sub ClaveMaterialPeligrosoButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ClaveMaterialPeligrosoButtonEdit.ButtonClick

        ' Same pattern as the other ShowHelp-only buttons.
        ShowHelp(sender, String.Empty)
    End Sub

    Private Sub EmbalajeButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles EmbalajeButtonEdit.ButtonClick

        If bEnableEvents Then

            bEnableEvents = False

            Try

                Dim udr As DataRow = ShowHelp_GetData(sender, String.Empty)

                If udr IsNot Nothing Then

                    ' The "DESCRIPCION" column of the picked row fills the packaging description.
                    DescripcionEmbalajeTextEdit.Text = udr.Item("DESCRIPCION").ToString.Trim

                End If

            Catch ex As Exception

                MessageBox.Show(String.Format("EmbalajeButtonEdit_ButtonClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                bEnableEvents = True

            End Try

        End If

    End Sub

    Private Sub FraccionArancelariaButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles FraccionArancelariaButtonEdit.ButtonClick

        ' Same pattern: no guard and no extra fields filled.
        ShowHelp(sender, String.Empty)

    End Sub

    Private Sub UnidadPesoButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles UnidadPesoButtonEdit.ButtonClick

        ' Same pattern: no guard and no extra fields filled.
        ShowHelp(sender, String.Empty)

    End Sub

#End Region

End Class
End Namespace
