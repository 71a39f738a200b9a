' Runs a two-step wizard in which the user picks integrators and series in a selection control,
' then a creation control builds them while showing progress. One bar button drives both steps,
' and its caption serves as the wizard's state. Clicking "Crear" hands the selection to the
' creation control and switches to the progress view. When OnFinish fires, the caption becomes
' "Ocultar", and the next click switches back to the selection view.
Imports DevExpress.XtraBars
Imports eFacturasCore.Clases
Imports LORVAVEX.MINETRA.WinForms
Namespace Forms
Public Class IntegratorWizardForm
    ''' <summary>
    ''' Holds the selection taken at the last "Crear" click; it stays unchanged when switching back.
    ''' </summary>
    Dim Integradores As List(Of String)
    Dim Series As DataTable

    Private Sub IntegratorWizardForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = Name
            CtrL_SeleccionarIntegradores1.InitData()
        Catch ex As Exception
            MessageBox.Show(String.Format("xCPC420010_Load: {0}", ex.Message))
        End Try

    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Any caption other than "Crear" (after finishing, "Ocultar") means returning to the
            ' selection view.
            If BarButtonItem1.Caption.Equals("Crear") Then
                Integradores = CtrL_SeleccionarIntegradores1.GetIntegrators
                If Integradores IsNot Nothing AndAlso Integradores.Count > 0 Then
                    Series = CtrL_SeleccionarIntegradores1.getSeries()

                    ' The button stays disabled until OnFinish re-enables it, so a second run
                    ' cannot start meanwhile.
                    BarButtonItem1.Enabled = False
                    CapturaSerieLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    ProgresoLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    ' The table structure is built from the same lists before the grid binds to it
                    ' and before creation starts.
                    CtrL_CrearIntegradores1.ProcessTableEstructure(Integradores, Series)
                    CtrL_CrearIntegradores1.ProcessGridControl.DataSource = CtrL_CrearIntegradores1.ProcessTable
                    CtrL_CrearIntegradores1.CrearIntegradores(Series, Integradores)
                Else
                    MessageBox.Show("Seleccione las capturas que desea crear", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                BarButtonItem1.Caption = "Crear"
                CapturaSerieLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ProgresoLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("CrearIntegradorWizardButton_Click: {0}", ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' The Boolean argument is ignored; any finish re-enables the button.
    ''' </summary>
    Private Sub CtrL_CrearIntegradores_OnFinish(sender As Object, e As Boolean) Handles CtrL_CrearIntegradores1.OnFinish

        BarButtonItem1.Caption = "Ocultar"
        BarButtonItem1.Enabled = True
    End Sub
End Class
End Namespace
