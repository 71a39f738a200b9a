' Stand-in for the host framework's general functions (LORVAVEX.EVRERA.Funciones): the lookup
' dialog over a table (ayudaF4x_) and the cleaning of names.
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace LORVAVEX.EVRERA
    Public NotInheritable Class Funciones
        Private Sub New()
        End Sub

        ''' <summary>Keeps only letters A-Z, digits and underscores: "a-b ñ1" gives "ab1".</summary>
        Public Shared Function RemoveSpecialCharacters(text As String) As String
            Return Regex.Replace(If(text, ""), "[^A-Za-z0-9_]", "")
        End Function

        ''' <summary>
        ''' Lookup dialog over <paramref name="table"/>: shows the named columns (up to four, with their
        ''' captions; an empty column name is skipped), filters the rows by the typed text (starting
        ''' with <paramref name="filter"/>) and returns the chosen row of the table, or Nothing.
        ''' </summary>
        Public Shared Function ayudaF4x_(table As DataTable, filter As String, title As String,
                                         column1 As String, caption1 As String,
                                         column2 As String, caption2 As String,
                                         column3 As String, caption3 As String,
                                         column4 As String, caption4 As String) As DataRow
            If table Is Nothing Then Return Nothing
            Dim columns As New List(Of KeyValuePair(Of String, String))
            Dim pairs = {column1, caption1, column2, caption2, column3, caption3, column4, caption4}
            For i As Integer = 0 To pairs.Length - 1 Step 2
                If Not String.IsNullOrEmpty(pairs(i)) AndAlso table.Columns.Contains(pairs(i)) Then
                    columns.Add(New KeyValuePair(Of String, String)(pairs(i), If(String.IsNullOrEmpty(pairs(i + 1)), pairs(i), pairs(i + 1))))
                End If
            Next
            Using dialog As New LookupDialog(table, columns, If(String.IsNullOrEmpty(title), "Ayuda", title), If(filter, ""))
                If dialog.ShowDialog() = DialogResult.OK Then Return dialog.SelectedRow
            End Using
            Return Nothing
        End Function

        Private Class LookupDialog
            Inherits Form

            Private ReadOnly view As DataView
            Private ReadOnly columns As List(Of KeyValuePair(Of String, String))
            Private ReadOnly filterBox As New TextBox()
            Private ReadOnly grid As New DataGridView()
            Public SelectedRow As DataRow

            Public Sub New(table As DataTable, columns As List(Of KeyValuePair(Of String, String)), title As String, filter As String)
                Me.columns = columns
                view = New DataView(table)
                Text = title
                Size = New Size(640, 420)
                StartPosition = FormStartPosition.CenterParent
                KeyPreview = True
                filterBox.Dock = DockStyle.Top
                filterBox.Text = filter
                grid.Dock = DockStyle.Fill
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
                grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                grid.MultiSelect = False
                grid.AutoGenerateColumns = False
                grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                For Each c In columns
                    grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c.Key, .HeaderText = c.Value, .Name = c.Key})
                Next
                Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 34}
                Dim cancel As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
                Dim accept As New Button With {.Text = "Aceptar"}
                AddHandler accept.Click, Sub() Choose()
                buttons.Controls.AddRange(New Control() {cancel, accept})
                CancelButton = cancel
                Controls.Add(grid)
                Controls.Add(filterBox)
                Controls.Add(buttons)
                AddHandler filterBox.TextChanged, Sub() ApplyFilter()
                AddHandler grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Choose()
                AddHandler KeyDown, AddressOf OnKeys
                ApplyFilter()
                grid.DataSource = view
            End Sub

            Private Sub OnKeys(sender As Object, e As KeyEventArgs)
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    Choose()
                ElseIf e.KeyCode = Keys.Down AndAlso filterBox.Focused Then
                    grid.Focus()
                End If
            End Sub

            ''' <summary>Rows where any shown column contains the typed text.</summary>
            Private Sub ApplyFilter()
                Dim text As String = filterBox.Text.Trim()
                If text = "" OrElse columns.Count = 0 Then
                    view.RowFilter = ""
                    Return
                End If
                Dim escaped As String = text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
                view.RowFilter = String.Join(" OR ", columns.Select(Function(c) String.Format("CONVERT([{0}], 'System.String') LIKE '%{1}%'", c.Key.Replace("]", "\]"), escaped)))
            End Sub

            Private Sub Choose()
                If grid.CurrentRow Is Nothing Then Return
                Dim item = TryCast(grid.CurrentRow.DataBoundItem, DataRowView)
                If item Is Nothing Then Return
                SelectedRow = item.Row
                DialogResult = DialogResult.OK
            End Sub
        End Class
    End Class
End Namespace
