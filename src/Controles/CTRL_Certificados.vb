' Manages the list of certificates in a grid. It adds, activates, deletes, exports, prints and
' searches them, and pulls the SAT seal listing. Every change goes through CLS_CertificadoBAL.
' Handlers that open a form or change a record's state then call InitData, which rebinds the grid
' from a fresh table. InitData also offers the SAT download when that table is missing.
' ValidarCertificadoActivo answers separately whether a certificate is active right now.
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Namespace Controles
Public Class CTRL_Certificados
    Private Sub bbtnAgregar_Click(sender As Object, e As EventArgs) Handles bbtnAgregar.Click
        Try
            ' The form is modal, so this handler waits until it closes. It must then be disposed
            ' explicitly, since a form shown with ShowDialog is not disposed on close. InitData
            ' then reloads the grid so the added certificate appears.
            Dim frm As New xFEC230110
            frm.ShowDialog(Me)
            frm.Dispose()
            InitData()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the grid has a data source and at least one row. It reads the focused row's
    ''' record after confirmation, turns its Active state over, saves it and reloads the grid.
    ''' </summary>
    Private Sub bbtnActivar_Click(sender As Object, e As EventArgs) Handles bbtnActivar.Click
        Try
            If GridControl1.DataSource IsNot Nothing AndAlso GridView1.DataRowCount > 0 Then
                If MessageBox.Show("¿Desea cambiar estado del Certificado seleccionado?", "Seleccione una opción para continuar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' NUM_DOC of the focused row is the record key. An empty cell makes CInt
                    ' throw, which the Catch below shows as a message.
                    Dim Id As Integer = CInt(GridView1.GetFocusedRowCellValue("NUM_DOC"))
                    Dim SerialNumber As String = CStr(GridView1.GetFocusedRowCellValue("SerialNumber"))
                    Dim objBAL As New CLS_CertificadoBAL()
                    Dim objInfo As CLS_CertificadoInfo = objBAL.GetCertificado(Id)
                    objInfo.Active = Not objInfo.Active
                    objBAL.Save(objInfo)
                    InitData()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub bbtnEliminar_Click(sender As Object, e As EventArgs) Handles bbtnEliminar.Click
        Try
            If GridControl1.DataSource IsNot Nothing AndAlso GridView1.DataRowCount > 0 Then
                If MessageBox.Show("¿Desea eliminar el registro seleccionado?", "Seleccione una opción para continuar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim Id As Integer = CInt(GridView1.GetFocusedRowCellValue("NUM_DOC"))
                    Dim SerialNumber As String = CStr(GridView1.GetFocusedRowCellValue("SerialNumber"))
                    Dim objBAL As New CLS_CertificadoBAL()
                    Dim objInfo As CLS_CertificadoInfo = objBAL.GetCertificado(Id)
                    objBAL.Delete(objInfo)
                    ' Only the focused grid row is removed here, without re-querying. The grid
                    ' stays in step with the deleted record, and the filter and scroll position
                    ' are not lost.
                    GridView1.DeleteRow(GridView1.FocusedRowHandle)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnCertfSAT_Click(sender As Object, e As EventArgs) Handles btnCertfSAT.Click
        Try
            If MessageBox.Show("Este proceso se conectará al Sitio Web del SAT y descargará la consulta de los Sellos Digitales dados de Alta fiscalmente (esta consulta puede tardar hasta un minuto) ¿Desea ejecutar el proceso?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The Finally block restores the cursor whether the download succeeds, returns
                ' False, throws, or the user answered No.
                Cursor = Cursors.WaitCursor
                Dim objBAL As New CLS_CertificadoBAL()
                ' A False result shows nothing. Only True gives the confirmation message.
                If objBAL.DownloadCertificatesFromSAT() Then
                    MessageBox.Show("Consulta de Sellos del FTP SAT descargados correctamente.", "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' The handler name is put before the text so the message can be traced to this action.
            MessageBox.Show(String.Format("btnCertfSAT_ItemClick: {0}", ex.Message))
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BarLargeButtonItemListadoSAT_Click(sender As Object, e As EventArgs) Handles BarLargeButtonItemListadoSAT.Click
        Try
            ' Same pattern as adding: a modal form, explicit disposal, then a reload so changes
            ' made in the form are shown.
            Dim frm As New xFEC230210
            frm.ShowDialog(Me)
            frm.Dispose()
            InitData()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub bbtnExportar_Click(sender As Object, e As EventArgs) Handles bbtnExportar.Click
        ' This call has no Try. An error while exporting leaves the handler without a message box.
        Call CLS_Excel.ExportAndOpenExcelFile(GridControl1)
    End Sub

    Private Sub CTRL_xFEC230011_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            MessageBox.Show(String.Format("CTRL_xFEC230011_Load: {0}", ex.Message))
        End Try
    End Sub

    Private Sub PreviewBarButtonItem_Click(sender As Object, e As EventArgs) Handles PreviewBarButtonItem.Click
        GridControl1.ShowPrintPreview()
    End Sub

    Private Sub SearchBarButtonItem_Click(sender As Object, e As EventArgs) Handles SearchBarButtonItem.Click
        GridView1.ShowFindPanel()
    End Sub

    Public Sub InitData()
        Try
            Dim dt As DataTable
            Dim dv As DataView

            Dim objBAL As New CLS_CertificadoBAL()
            dt = objBAL.GetCertificadosTable()
            ' The table is wrapped in a DataView before binding, so the grid works over a view of
            ' it rather than the raw table.
            dv = New DataView(dt)
            GridControl1.DataSource = dv

            If Not objBAL.SatCertificateTableExists() Then
                ' PerformClick runs btnCertfSAT_Click, which asks a second confirmation before
                ' downloading. That handler does not call InitData, so no loop arises. Each later
                ' reload asks again while the table is still missing.
                If MessageBox.Show("La tabla de certificados publicado por el SAT no se ha descargado en este proyecto. ¿Desea descargar la tabla de certificados publicado por el SAT?", "Pregunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then btnCertfSAT.PerformClick()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when GetCertificadoActivo finds a certificate for the current date and
    ''' time, and False when it returns Nothing.
    ''' </summary>
    Public Function ValidarCertificadoActivo() As Boolean
        Dim obj As New CartaPorteCore.BusinessLayer.CLS_OperacionCartaPorte_BAL

        ' The temp folder comes from the Carta Porte operation layer. It is created first, so the
        ' certificate layer has a folder to work in.
        If Not IO.Directory.Exists(obj.TempPath) Then
            IO.Directory.CreateDirectory(obj.TempPath)
        End If

        ' Unlike the grid handlers, this instance takes the connection string and temp path from
        ' the operation object. The check then runs against the same settings the Carta Porte
        ' process uses.
        Dim objBAL As New CLS_CertificadoBAL With {
                .ConnectionString = obj.ConnectionString,
                .TempPath = obj.TempPath
                }
        Dim objInfo As CLS_CertificadoInfo = objBAL.GetCertificadoActivo(Date.Now)
        If objInfo Is Nothing Then Return False
        Return True
    End Function
End Class
End Namespace
