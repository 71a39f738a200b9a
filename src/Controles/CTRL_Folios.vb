' User control that shows folio totals (bought, consumed, available) and a grid of folio records,
' with toolbar actions to download or return folios, open a purchase page, preview, export and
' search. Download and return open the same modal dialog, differing only in IsDownload. Both then
' call InitData, which reloads the totals and the grid.
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Namespace Controles
Public Class CTRL_Folios
    Dim dtTIPOS As DataTable

    Private Sub CTRL_xFEC260010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            MessageBox.Show(String.Format("CTRL_xFEC260010_Load: {0}", ex.Message))
        End Try
    End Sub

    Private Sub DescargarFoliosBarButtonItem_Click(sender As Object, e As EventArgs) Handles DescargarFoliosBarButtonItem.Click
        Dim frmControl = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.xFEC270010
        frmControl.IsDownload = True
        ' ShowDialog blocks until the dialog closes, so the InitData call below runs only after
        ' the download work is finished.
        frmControl.ShowDialog()
        frmControl.Dispose()
        InitData()
    End Sub

    Private Sub ComprarBarButtonItem_Click(sender As Object, e As EventArgs) Handles ComprarBarButtonItem.Click
        ' Opens the purchase page with the system's default handler, passing the license serial as
        ' a query parameter.
        Process.Start(String.Format("https://www.vendor.example/generafolios33/ComprarFolios.aspx?il={0}", LORVAVEX.PROCNASA.GLOBAL.CONFIG.LicenseSerial))
    End Sub

    Private Sub DevolverFoliosBarButtonItem_Click(sender As Object, e As EventArgs) Handles DevolverFoliosBarButtonItem.Click
        Dim frmControl = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.xFEC270010
        ' False puts the shared dialog into return mode rather than download mode.
        frmControl.IsDownload = False
        frmControl.ShowDialog()
        frmControl.Dispose()
        InitData()
    End Sub

    Private Sub PreviewBarButtonItem_Click(sender As Object, e As EventArgs) Handles PreviewBarButtonItem.Click
        GridView1.ShowPrintPreview()
    End Sub

    Private Sub Export2ExcelBarButtonItem_Click(sender As Object, e As EventArgs) Handles Export2ExcelBarButtonItem.Click
        CLS_Excel.ExportAndOpenExcelFile(GridControl1)
    End Sub

    Private Sub SearchBarButtonItem_Click(sender As Object, e As EventArgs) Handles SearchBarButtonItem.Click
        GridView1.ShowFindPanel()
    End Sub

    Sub InitData()
        Dim oBAL As New BusinessLayer.CLS_FoliosControlBAL
        Dim oInfo As New CLS_FoliosControlInfo
        ' The instance created above is replaced by the object the business layer returns.
        oInfo = oBAL.GetEntityObject

        CompradosTextEdit.Text = oInfo.FoliosComprados.ToString("###,##0")
        ConsumidosTextEdit.Text = oInfo.FolioConsumidos.ToString("###,##0")
        ' Available is derived rather than stored: 1,000 bought and 250 consumed displays 750. The
        ' "###,##0" format adds group separators and shows 0 for zero.
        DisponiblesTextEdit.Text = (oInfo.FoliosComprados - oInfo.FolioConsumidos).ToString("###,##0")

        GridControl1.DataSource = oInfo.Folios
        GridColumnFechaCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' "G" is the general date pattern, a short date plus a long time in the current culture.
        GridColumnFechaCompra.DisplayFormat.FormatString = "G"
    End Sub
End Class
End Namespace
