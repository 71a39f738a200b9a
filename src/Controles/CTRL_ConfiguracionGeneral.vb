' Settings panel that loads the general configuration through CLS_GeneralConfig_BAL, shows it in
' DevExpress editors, and writes the edited values back. LoadData fetches the stored record, then
' SetControlsValues fills the editors from it. Guardar validates, copies the editor values into
' that same record and saves it. Combo selections travel as list indexes on both sides.
Imports DevExpress.XtraEditors
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.BusinessLayer
Namespace Controles
Public Class CTRL_ConfiguracionGeneral
    Private GeneralConfigBal As CLS_GeneralConfig_BAL
    Private GeneralConfigInfo As CLS_GeneralConfig_Info

    Private Sub CTRL_ConfiguracionGeneral_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' GetNames returns the names ordered by their underlying values, so a list index
            ' equals the enum value only while those values run 0, 1, 2 without gaps.
            Dim tipos() As String = [Enum].GetNames(GetType(LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.ePSECFDI))
            If Not tipos Is Nothing Then
                If tipos.Length > 0 Then
                    For Each t As String In tipos
                        PSECFDIComboBoxEdit.Properties.Items.Add(t)
                    Next
                End If
            End If
            ' This is only a startup default; SetControlsValues replaces it with the stored
            ' PSECFDI index whenever it runs after this handler.
            PSECFDIComboBoxEdit.SelectedIndex = 7
        Catch ex As Exception
            MessageBox.Show(String.Format("CTRL_ConfiguracionGeneral_Load: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Sub LoadData()
        Try

            GeneralConfigBal = New CLS_GeneralConfig_BAL
            GeneralConfigInfo = GeneralConfigBal.GetGeneralConfig()

            ' Falls back to an empty record when nothing is stored, so SetControlsValues and
            ' Guardar still have an object to read and fill.
            If GeneralConfigInfo Is Nothing Then GeneralConfigInfo = New CLS_GeneralConfig_Info

            SetControlsValues()
        Catch ex As Exception
            MessageBox.Show(String.Format("Load: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Function Guardar() As Boolean
        Try
            If FormIsValid() Then
                GetControlsValues()
                ' LoadData must run first, because it creates both GeneralConfigBal and the
                ' GeneralConfigInfo record saved here.
                GeneralConfigBal.Save(GeneralConfigInfo)
                Return True
            End If
        Catch ex As Exception
            Throw New Exception(String.Format("Guardar: {0}", ex.Message))
        End Try

        Return False
    End Function

    Private Sub SetControlsValues()
        Try
            Me.VersionCFDIComboBoxEdit.Properties.Items.AddRange([Enum].GetNames(GetType(LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion)))
            ' The integer value of the V33 member is used directly as the list position.
            Me.VersionCFDIComboBoxEdit.SelectedIndex = CartaPorteCore.General.CLS_Enumeradores.eVersion.V33

            Me.RegimenFiscalButtonEdit.Text = GeneralConfigInfo.RegimenFiscal
            Me.EnProduccionCheckEdit.Checked = GeneralConfigInfo.EnProduccion
            Me.PSECFDIComboBoxEdit.SelectedIndex = GeneralConfigInfo.PSECFDI
        Catch ex As Exception
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message), ex)
        End Try
    End Sub

    Private Sub GetControlsValues()
        Try
            ' Stored as the selected index rather than the item text, which relies on the ordering
            ' rule at the load handler.
            GeneralConfigInfo.CFDVersion = Me.VersionCFDIComboBoxEdit.SelectedIndex
            GeneralConfigInfo.RegimenFiscal = Me.RegimenFiscalButtonEdit.Text.Trim
            GeneralConfigInfo.EnProduccion = Me.EnProduccionCheckEdit.Checked
            GeneralConfigInfo.PSECFDI = Me.PSECFDIComboBoxEdit.SelectedIndex
        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message), ex)
        End Try
    End Sub

    Public Function FormIsValid()
        Try
            ' A failed check is reported by throwing a user-facing message after the editor takes
            ' focus, and Guardar wraps that message with its own prefix.
            If Me.VersionCFDIComboBoxEdit.SelectedIndex < 0 Then
                Me.VersionCFDIComboBoxEdit.Focus()
                Throw New Exception("No ha seleccionado la versión de CFDI a utilizar.")
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
End Namespace
