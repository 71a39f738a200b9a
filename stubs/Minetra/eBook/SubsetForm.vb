' Stand-in for the host framework's subset window (LORVAVEX.MINETRA.WinForms.eBook.CLS_Subset):
' lists the records of the subset's book (narrowed by its filter) and lets them be added,
' edited (in the document editor) and deleted.
Imports System.Drawing
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

Namespace LORVAVEX.MINETRA.WinForms.eBook
    Public Class CLS_Subset
        ''' <summary>
        ''' Opens the subset window. <paramref name="parameters"/> gives values for the filter's
        ''' variables (e.g. "@ftro1" -> 0); <paramref name="modal"/> waits until it closes.
        ''' </summary>
        Public Sub PerformSubSet(subsetId As Integer, parameters As Hashtable, modal As Boolean)
            Dim subset As CLS_SubsetInfo = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_SubSet().GetSubSetConfiguration(subsetId)
            If subset Is Nothing Then Throw New Exception(String.Format("No existe el subconjunto {0}.", subsetId))
            Dim book As CLS_BookInfo = New CLS_Book().GetBook(subset.BookId)
            If book Is Nothing Then Throw New Exception(String.Format("No existe el book del subconjunto {0}.", subset.Key))
            Dim condition As String = If(subset.FilterId > 0, New CLS_TemplateFilters().GetCondition(subset.FilterId), "")
            If parameters IsNot Nothing Then
                For Each key In parameters.Keys
                    Dim value As Object = parameters(key)
                    condition = condition.Replace(CStr(key), If(TypeOf value Is String, "'" & CStr(value).Replace("'", "''") & "'", Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)))
                Next
            End If
            Dim form As New SubsetForm(subset, book, condition)
            If modal Then
                Using form
                    form.ShowDialog()
                End Using
            Else
                form.Show()
            End If
        End Sub
    End Class

    Friend Class SubsetForm
        Inherits Form

        Private ReadOnly book As CLS_BookInfo
        Private ReadOnly condition As String
        Private ReadOnly grid As New DataGridView()
        Private table As DataTable

        Public Sub New(subset As CLS_SubsetInfo, book As CLS_BookInfo, condition As String)
            Me.book = book
            Me.condition = condition
            Text = If(String.IsNullOrEmpty(subset.Description), subset.Key, subset.Description)
            Size = New Size(900, 560)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            AddHandler KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then Close()
            grid.Dock = DockStyle.Fill
            grid.ReadOnly = True
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grid.MultiSelect = False
            AddHandler grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then EditRecord(False)
            Dim tools As New ToolStrip()
            Dim addButton As New ToolStripButton("Nuevo")
            Dim editButton As New ToolStripButton("Editar")
            Dim deleteButton As New ToolStripButton("Eliminar")
            Dim refreshButton As New ToolStripButton("Actualizar")
            Dim closeButton As New ToolStripButton("Cerrar")
            AddHandler addButton.Click, Sub() EditRecord(True)
            AddHandler editButton.Click, Sub() EditRecord(False)
            AddHandler deleteButton.Click, Sub() DeleteRecord()
            AddHandler refreshButton.Click, Sub() Reload()
            AddHandler closeButton.Click, Sub() Close()
            tools.Items.AddRange(New ToolStripItem() {addButton, editButton, deleteButton, refreshButton, closeButton})
            Controls.Add(grid)
            Controls.Add(tools)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            Reload()
        End Sub

        Private Sub Reload()
            Try
                table = BookData.Load(book, Nothing)
                Dim view As New DataView(table)
                If Not String.IsNullOrWhiteSpace(condition) Then view.RowFilter = condition
                grid.DataSource = view
            Catch ex As Exception
                MessageBox.Show(String.Format("Subconjunto: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Function SelectedKey() As Integer
            If grid.CurrentRow Is Nothing Then Return 0
            Dim item = TryCast(grid.CurrentRow.DataBoundItem, DataRowView)
            Return If(item Is Nothing, 0, CInt(item(book.KeyField)))
        End Function

        Private Sub EditRecord(isNew As Boolean)
            Dim key As Integer = If(isNew, 0, SelectedKey())
            If Not isNew AndAlso key = 0 Then Return
            Using editor As New DocumentConfigForm With {.BookId = book.Id, .DocumentNumber = key}
                editor.ShowDialog(Me)
            End Using
            Reload()
        End Sub

        Private Sub DeleteRecord()
            Dim key As Integer = SelectedKey()
            If key = 0 Then Return
            If MessageBox.Show("¿Desea eliminar el registro seleccionado?", "Pregunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
            Try
                Dim row As DataRow = table.Rows.Cast(Of DataRow).First(Function(r) CInt(r(book.KeyField)) = key)
                row.Delete()
                BookData.Save(book, table)
            Catch ex As Exception
                MessageBox.Show(String.Format("Eliminar: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
            Reload()
        End Sub
    End Class
End Namespace
