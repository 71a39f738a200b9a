Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Namespace Forms
''' <summary>
''' The saved (not draft) pre-invoices not yet issued, of the operation types in ViewOperation and
''' the series in ViewSeries (all when empty). "Emitir" issues the chosen one through the host's
''' e-invoicing satellite: the series' next folio, the stamp, the operation marked issued.
''' </summary>
Public Class PendingEmissionForm
    ''' <summary>The operation to preselect; zero preselects none.</summary>
    Public Property Pedido As Integer = 0
    ''' <summary>Voucher types to list, comma separated ("5,1"); empty lists all.</summary>
    Public Property ViewOperation As String = String.Empty
    ''' <summary>Series to list, comma separated; empty lists all.</summary>
    Public Property ViewSeries As String = String.Empty

    Private Sub PendingEmissionForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormNameBarStaticItem.Caption = Me.Name
        RefreshList(Pedido)
    End Sub

    Private Sub PendingEmissionForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The grid settles its current row when first shown, so the preselection is made again.
        FocusOperation(Pedido)
    End Sub

    Private Sub ActualizarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ActualizarBarButtonItem.ItemClick
        RefreshList(SelectedOperation())
    End Sub

    Private Sub EmitirBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles EmitirBarButtonItem.ItemClick
        Dim id = SelectedOperation()
        If id <= 0 Then
            MessageBox.Show("Seleccione la prefactura a emitir.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Try
            Dim serie = Convert.ToString(PendientesGridView.GetFocusedRowCellValue("Serie"))
            Dim timbre As CLS_TimbreInfo = New CLS_OperacionBAL().Emitir(id)
            MessageBox.Show(String.Format("Prefactura {0} emitida con serie {1} folio {2}.{3}UUID: {4}{3}Fecha de timbrado: {5:dd/MM/yyyy HH:mm:ss}",
                                          id, serie, timbre.Folio, Environment.NewLine, timbre.UUID, timbre.FechaTimbrado),
                            "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        RefreshList(0)
    End Sub

    ''' <summary>Reads the pending list again and focuses the given operation when it is listed.</summary>
    Private Sub RefreshList(focusId As Integer)
        Try
            PendientesGridControl.DataSource = New CLS_OperacionBAL().GetPendientesTable(ViewOperation, ViewSeries)
            FocusOperation(focusId)
            SetProgramMessage(String.Format("{0} prefacturas pendientes por emitir", PendientesGridView.DataRowCount))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FocusOperation(id As Integer)
        If id <= 0 Then Return
        For i = 0 To PendientesGridView.DataRowCount - 1
            If CInt(PendientesGridView.GetRowCellValue(i, "Id")) = id Then
                PendientesGridView.FocusedRowHandle = i
                Return
            End If
        Next
    End Sub

    Private Function SelectedOperation() As Integer
        Dim value = PendientesGridView.GetFocusedRowCellValue("Id")
        Return If(value Is Nothing OrElse IsDBNull(value), 0, CInt(value))
    End Function
End Class
End Namespace
