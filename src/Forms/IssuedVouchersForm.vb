Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Namespace Global.CartaPorteWinForms
''' <summary>The issued vouchers of the series in ViewSeries (all when empty), as the host's e-invoicing satellite keeps them.</summary>
Public Class IssuedVouchersForm
    ''' <summary>Series to list, comma separated; empty lists all.</summary>
    Public Property ViewSeries As String = String.Empty

    Private Sub IssuedVouchersForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormNameBarStaticItem.Caption = Me.Name
        RefreshList()
    End Sub

    Private Sub ActualizarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ActualizarBarButtonItem.ItemClick
        RefreshList()
    End Sub

    Private Sub RefreshList()
        Try
            EmitidosGridControl.DataSource = New CLS_OperacionBAL().GetEmitidosTable(ViewSeries)
            SetProgramMessage(String.Format("{0} comprobantes emitidos", EmitidosGridView.DataRowCount))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
End Namespace
