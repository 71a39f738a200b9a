' Hosts a general-configuration control, loading its data once on first activation and saving it
' from a bar button. A successful save sets DialogResult to OK, while failures and exceptions are
' reported in message boxes and the form stays open.
Imports DevExpress.XtraBars

Namespace Forms
Public Class GeneralConfigurationForm
    Private Sub GeneralConfigurationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormNameBarStaticItem.Caption = Me.Name
    End Sub
    Private Sub GeneralConfigurationForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        If bStart Then
            ' The flag is cleared before loading, so data loads only on the first activation and a
            ' failed load is not retried later.
            bStart = False
            Try
                Me.CtrL_ConfiguracionGeneral1.LoadData()
            Catch ex As Exception
                MessageBox.Show(String.Format("xCPC120011_Activated: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub
    Private Sub GuardarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GuardarBarButtonItem.ItemClick
        Try
            If CtrL_ConfiguracionGeneral1.Guardar Then
                MessageBox.Show("Configuración guardada correctamente", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' When the form was shown with ShowDialog, setting DialogResult closes it and
                ' returns OK to the caller.
                Me.DialogResult = DialogResult.OK
            Else
                MessageBox.Show("Error al intentar guardar la configuración", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("GuardarBarButtonItem_ItemClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
End Namespace
