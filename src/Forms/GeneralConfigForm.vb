' Loads the stored general configuration through CLS_GeneralConfig_BAL and shows it for editing.
' On first activation it fills the combo boxes from enum names and copies the loaded values into
' the controls. Saving validates the form, copies the control values back into the same info
' object and passes it to the business layer. That shared info object is the only state the load
' and save steps pass between them.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook

Namespace Forms
Public Class GeneralConfigForm

#Region "    Private Enumerations"

#End Region

#Region "    Private Members"

    ''' <summary>
    ''' Created on first activation; save reuses this instance, so saving relies on activation
    ''' having run first.
    ''' </summary>
    Private GeneralConfigBal As CartaPorteCore.BusinessLayer.CLS_GeneralConfig_BAL
    ''' <summary>
    ''' The one object read by SetControlsValues and written by GetControlsValues before saving.
    ''' </summary>
    Private GeneralConfigInfo As CartaPorteCore.EntityObjects.CLS_GeneralConfig_Info

#End Region

#Region "    Constructor"
#End Region

#Region "    Private Methods"

#End Region

#Region "    Event Handlers"

    Private Sub GeneralConfigForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormNameBarStaticItem.Caption = Me.Name
    End Sub

    Private Sub GeneralConfigForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Activated fires every time the form regains focus, so this flag makes the loading run
        ' only once and keeps the items from being added twice.
        If bStart Then
            bStart = False

            Try
                GeneralConfigBal = New CartaPorteCore.BusinessLayer.CLS_GeneralConfig_BAL()

                GeneralConfigInfo = Me.GeneralConfigBal.GetGeneralConfig()
                ' When nothing is stored, a new default object stands in so the controls still get
                ' values.
                If GeneralConfigInfo Is Nothing Then
                    GeneralConfigInfo = New CartaPorteCore.EntityObjects.CLS_GeneralConfig_Info()
                End If

                Dim PACs As String() = [Enum].GetNames(GetType(EntityObjects.Facturak.CLS_GeneralConfigInfo.ePSECFDI))
                If PACs IsNot Nothing AndAlso PACs.Length > 0 Then
                    For Each Pac As String In PACs
                        PSECFDIComboBoxEdit.Properties.Items.Add(Pac)
                    Next
                End If

                ' This default is overwritten by SetControlsValues, which picks the index from the
                ' loaded PSECFDI value.
                Me.PSECFDIComboBoxEdit.SelectedIndex = 7

                SetControlsValues()
            Catch ex As Exception
                MessageBox.Show(String.Format("GeneralConfigForm_Activated: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

    End Sub

    Private Sub GuardarBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GuardarBarButtonItem.ItemClick
        If bEnableEvents Then
            ' Clearing the flag ignores repeated clicks while a save is running, and Finally turns
            ' it back on even after an error.
            bEnableEvents = False
            Try
                If FormIsValid() Then
                    Me.GetControlsValues()
                    Me.GeneralConfigBal.Save(GeneralConfigInfo)

                    MessageBox.Show("Configuración guardada correctamente", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Setting DialogResult on a form shown with ShowDialog also closes it.
                    Me.DialogResult = DialogResult.OK
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("GuardarBarButtonItem_ItemClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If

    End Sub

    Private Sub SetControlsValues()
        Try
            ' Enum.GetNames lists names in value order, so index n matches enum value n only while
            ' the values run from zero with no gaps.
            Me.VersionCFDIComboBoxEdit.Properties.Items.AddRange([Enum].GetNames(GetType(EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion)))
            Me.VersionCFDIComboBoxEdit.SelectedIndex = CInt(Me.GeneralConfigInfo.CFDVersion)
            Me.RegimenFiscalButtonEdit.Text = Me.GeneralConfigInfo.RegimenFiscal
            Me.EnProduccionCheckEdit.Checked = Me.GeneralConfigInfo.EnProduccion
            Me.PSECFDIComboBoxEdit.SelectedIndex = Me.GeneralConfigInfo.PSECFDI
        Catch ex As Exception
            ' The method name is prefixed and the original kept as the inner exception; the
            ' Activated handler shows the message.
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message), ex)
        End Try
    End Sub

    Private Sub GetControlsValues()
        Try
            Me.GeneralConfigInfo.CFDVersion = CType(Me.VersionCFDIComboBoxEdit.SelectedIndex, EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion)
            Me.GeneralConfigInfo.RegimenFiscal = Me.RegimenFiscalButtonEdit.Text.Trim()
            Me.GeneralConfigInfo.EnProduccion = Me.EnProduccionCheckEdit.Checked
            ' The selected index is cast straight back to the enum, mirroring how
            ' SetControlsValues chose it.
            Me.GeneralConfigInfo.PSECFDI = CType(Me.PSECFDIComboBoxEdit.SelectedIndex, EntityObjects.Facturak.CLS_GeneralConfigInfo.ePSECFDI)
        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message), ex)
        End Try
    End Sub

    Private Function FormIsValid()
        Try
            If Me.VersionCFDIComboBoxEdit.SelectedIndex < 0 Then
                Me.VersionCFDIComboBoxEdit.Focus()
                Throw New Exception("No ha seleccionado la versión de CFDI a utilizar.")
            End If

            Return True
        Catch ex As Exception
            ' Validation failures are shown here and give False, so the caller never sees the
            ' exception.
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

#End Region

End Class
End Namespace
