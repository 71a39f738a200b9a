' Form around CtrL_ImportacionCatalogo1: loading prepares and binds the control's process table,
' and two bar buttons pass their clicks to the control.
Imports DevExpress.XtraBars

Namespace Forms
Public Class CatalogosForm
    Private Sub CatalogosForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name
            ' Runs before the binding below so the grid receives ProcessTable as this call leaves
            ' it.
            CtrL_ImportacionCatalogo1.ProcessTableEstructure()
            CtrL_ImportacionCatalogo1.ProcessGridControl.DataSource = CtrL_ImportacionCatalogo1.ProcessTable
        Catch ex As Exception
            ' A failure in any load step is caught and shown, prefixed with the handler name, so
            ' the form still opens.
            MessageBox.Show( _
                            String.Format("{0}: {1}", _
                                            "CatalogosForm_Load", _
                                            ex.Message _
                                            ) _
                            )
        End Try
    End Sub

    Private Sub BarButtonDescargarCat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonDescargarCat.ItemClick
        CtrL_ImportacionCatalogo1.DescargarCatalogos()
    End Sub

    Private Sub BarButtonItemCancelar_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemCancelar.ItemClick
        CtrL_ImportacionCatalogo1.Cancelar()
    End Sub
End Class
End Namespace
