' Stand-in for the host framework's progress window (LORVAVEX.MINETRA.WinForms.xFrmProgress): follows
' a progress table (one row per step, column "Porcentaje" with the overall percent) and shows it.
Imports System.Drawing
Imports System.Windows.Forms

Namespace LORVAVEX.MINETRA.WinForms
    Public Class xFrmProgress
        Inherits Form

        Public ReadOnly ProgressBarControl1 As New PercentBar()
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

        ''' <summary>The work runs on the UI thread: each new step lets the window paint itself.</summary>
        Private Sub progressTable_RowChanged(sender As Object, e As DataRowChangeEventArgs) Handles progressTable.RowChanged
            If IsDisposed Then Return
            If e.Row.Table.Columns.Contains("Porcentaje") AndAlso Not e.Row.IsNull("Porcentaje") Then
                ProgressBarControl1.EditValue = CInt(e.Row("Porcentaje"))
            End If
            If grid.Rows.Count > 0 Then grid.FirstDisplayedScrollingRowIndex = grid.Rows.Count - 1
            Application.DoEvents()
        End Sub
    End Class

    ''' <summary>A 0-100 bar whose value is set through EditValue, as the callers do.</summary>
    Public Class PercentBar
        Inherits ProgressBar

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = Math.Max(Minimum, Math.Min(Maximum, Convert.ToInt32(v)))
                Refresh()
            End Set
        End Property
    End Class
End Namespace
