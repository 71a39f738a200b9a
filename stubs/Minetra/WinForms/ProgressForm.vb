' Stand-in for the host framework's progress window (LORVAVEX.MINETRA.WinForms.xFrmProgress): follows
' a progress table (one row per step, column "Porcentaje" with the overall percent) and shows it.
Imports System.Drawing
Imports System.Windows.Forms

Namespace LORVAVEX.MINETRA.WinForms
    Public Class xFrmProgress
        Inherits Form

        Public WithEvents ProgressBarControl1 As New DevExpress.XtraEditors.ProgressBarControl()
        Private ReadOnly grid As New DataGridView()
        Private WithEvents progressTable As DataTable

        Public Sub New(progressTable As DataTable)
            Text = "Progreso"
            Size = New Size(640, 400)
            StartPosition = FormStartPosition.CenterScreen
            ProgressBarControl1.Dock = DockStyle.Top
            ProgressBarControl1.Height = 24
            grid.Dock = DockStyle.Fill
            grid.ReadOnly = True
            grid.AllowUserToAddRows = False
            grid.RowHeadersVisible = False
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            Controls.Add(grid)
            Controls.Add(ProgressBarControl1)
            Me.progressTable = progressTable
            grid.DataSource = progressTable
        End Sub

        ''' <summary>The work runs on the UI thread, so each new step repaints the window at once.</summary>
        Private Sub progressTable_RowChanged(sender As Object, e As DataRowChangeEventArgs) Handles progressTable.RowChanged
            If IsDisposed Then Return
            If e.Row.Table.Columns.Contains("Porcentaje") AndAlso Not e.Row.IsNull("Porcentaje") Then
                ProgressBarControl1.EditValue = CInt(e.Row("Porcentaje"))
            End If
            If grid.Rows.Count > 0 Then grid.FirstDisplayedScrollingRowIndex = grid.Rows.Count - 1
            Refresh()
        End Sub
    End Class
End Namespace
