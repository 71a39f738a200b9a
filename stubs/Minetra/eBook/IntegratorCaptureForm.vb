' Stand-in for the host framework's integrator capture screen (LORVAVEX.MINETRA.WinForms.eBook.Forms.xEBC850020):
' captures one document of the integrator's header book together with the rows of its detail books.
Imports System.Drawing
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.WinForms.eBook

Namespace LORVAVEX.MINETRA.WinForms.eBook.Forms
    Public Class xEBC850020
        Inherits Form

        Public Property IntegratorId As Integer
        ''' <summary>The header document to open; 0 captures a new one.</summary>
        Public Property SelectedId As Integer

        Private config As CLS_IntegratorConfig_Info
        Private header As CLS_BookInfo
        Private headerTable As DataTable
        Private ReadOnly details As New List(Of Tuple(Of CLS_IntegratorDetail_Info, CLS_BookInfo, DataGridView))
        Private ReadOnly editor As New RecordEditor With {.Dock = DockStyle.Fill}
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public Sub New()
            Text = "Captura"
            Size = New Size(900, 680)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            AddHandler KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then Close()
            Dim tools As New ToolStrip()
            Dim newButton As New ToolStripButton("Nuevo")
            Dim openButton As New ToolStripButton("Abrir")
            Dim saveButton As New ToolStripButton("Guardar")
            Dim closeButton As New ToolStripButton("Cerrar")
            AddHandler newButton.Click, Sub() OpenDocument(0)
            AddHandler openButton.Click, Sub() ChooseDocument()
            AddHandler saveButton.Click, Sub() SaveDocument()
            AddHandler closeButton.Click, Sub() Close()
            tools.Items.AddRange(New ToolStripItem() {newButton, openButton, saveButton, closeButton})
            Dim headerPage As New TabPage("Encabezado")
            headerPage.Controls.Add(editor)
            tabs.TabPages.Add(headerPage)
            Controls.Add(tabs)
            Controls.Add(tools)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            Try
                config = New CLS_IntegratorConfig_BAL().GetIntegratorConfig(IntegratorId)
                If config Is Nothing Then Throw New Exception(String.Format("No existe el integrador {0}.", IntegratorId))
                Dim books As New CLS_Book()
                header = books.GetBook(config.BookId)
                If header Is Nothing Then Throw New Exception(String.Format("No existe el book del integrador {0}.", config.Key))
                Text = If(String.IsNullOrEmpty(config.Description), config.Key, config.Description)
                For Each d In config.Details
                    Dim detailBook As CLS_BookInfo = books.GetBook(d.BookId)
                    If detailBook Is Nothing Then Continue For
                    Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = True, .AllowUserToDeleteRows = True}
                    Dim page As New TabPage(If(String.IsNullOrEmpty(d.Caption), detailBook.Name, d.Caption))
                    page.Controls.Add(grid)
                    tabs.TabPages.Add(page)
                    details.Add(Tuple.Create(d, detailBook, grid))
                Next
                OpenDocument(SelectedId)
            Catch ex As Exception
                MessageBox.Show(String.Format("xEBC850020: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                BeginInvoke(New MethodInvoker(AddressOf Close))
            End Try
        End Sub

        Private Sub OpenDocument(id As Integer)
            headerTable = BookData.Load(header, CLS_Book.Quote(header.KeyField) & " = @p0", id)
            If headerTable.Rows.Count = 0 Then headerTable.Rows.Add(headerTable.NewRow())
            SelectedId = If(headerTable.Rows(0).IsNull(header.KeyField), 0, CInt(headerTable.Rows(0)(header.KeyField)))
            editor.ShowRow(header.KeyField, headerTable.Rows(0))
            For Each d In details
                Dim rows As DataTable = BookData.Load(d.Item2, CLS_Book.Quote(d.Item1.RelationField) & " = @p0", SelectedId)
                ShowRows(d.Item3, rows, d.Item2.KeyField, d.Item1.RelationField)
            Next
        End Sub

        ''' <summary>
        ''' Shows a detail's rows in its grid, each grid row holding its record in Tag. The grid is not
        ''' bound to the table: Mono's bound grid commits a blank row when the user enters its new-row
        ''' line and loses the row typed before, and does not rebuild its rows for a new table.
        ''' </summary>
        Private Shared Sub ShowRows(grid As DataGridView, rows As DataTable, keyField As String, relationField As String)
            grid.Tag = rows
            grid.Rows.Clear()
            If grid.Columns.Count = 0 Then
                For Each c As DataColumn In rows.Columns
                    Dim column As DataGridViewColumn = If(c.DataType Is GetType(Boolean), New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                    column.Name = c.ColumnName
                    column.HeaderText = c.ColumnName
                    column.ReadOnly = c.ReadOnly OrElse String.Equals(c.ColumnName, keyField, StringComparison.OrdinalIgnoreCase)
                    column.Visible = Not String.Equals(c.ColumnName, relationField, StringComparison.OrdinalIgnoreCase)
                    grid.Columns.Add(column)
                Next
            End If
            For Each r As DataRow In rows.Rows
                grid.Rows(grid.Rows.Add(r.ItemArray)).Tag = r
            Next
        End Sub

        ''' <summary>Picks one of the header book's documents (those of the integrator's subset filter).</summary>
        Private Sub ChooseDocument()
            Try
                Dim all As DataTable = BookData.Load(header, Nothing)
                If config.SubsetId > 0 Then
                    Dim subset = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_SubSet().GetSubSetConfiguration(config.SubsetId)
                    If subset IsNot Nothing AndAlso subset.FilterId > 0 Then
                        Dim view As New DataView(all) With {.RowFilter = New CLS_TemplateFilters().GetCondition(subset.FilterId)}
                        all = view.ToTable()
                    End If
                End If
                Dim shown = all.Columns.Cast(Of DataColumn).Take(4).Select(Function(c) c.ColumnName).ToList()
                While shown.Count < 4 : shown.Add("") : End While
                Dim row As DataRow = LORVAVEX.EVRERA.Funciones.ayudaF4x_(all, "", Text, shown(0), shown(0), shown(1), shown(1), shown(2), shown(2), shown(3), shown(3))
                If row IsNot Nothing Then OpenDocument(CInt(row(header.KeyField)))
            Catch ex As Exception
                MessageBox.Show(String.Format("Abrir: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub SaveDocument()
            Try
                Validate()
                editor.StoreRow()
                BookData.Save(header, headerTable)
                SelectedId = CInt(headerTable.Rows(0)(header.KeyField))
                For Each d In details
                    Dim rows = TryCast(d.Item3.Tag, DataTable)
                    If rows Is Nothing Then Continue For
                    ' The cell still being typed is committed (Validate does not do it under Mono); each
                    ' typed row goes to its record, a new one with the header's id, and a new row left
                    ' empty is dropped.
                    d.Item3.EndEdit()
                    ' A record whose row the user deleted is deleted (Mono raises no UserDeletingRow).
                    Dim shown = d.Item3.Rows.Cast(Of DataGridViewRow).Select(Function(g) g.Tag).ToList()
                    For Each r In rows.Rows.Cast(Of DataRow).Where(Function(x) x.RowState <> DataRowState.Deleted AndAlso Not shown.Contains(x)).ToList()
                        r.Delete()
                    Next
                    For Each g As DataGridViewRow In d.Item3.Rows
                        If g.IsNewRow Then Continue For
                        Dim r = TryCast(g.Tag, DataRow)
                        If r Is Nothing Then
                            If g.Cells.Cast(Of DataGridViewCell).All(Function(c) Convert.ToString(c.Value) = "") Then Continue For
                            r = rows.NewRow()
                            rows.Rows.Add(r)
                            g.Tag = r
                        End If
                        For Each c As DataColumn In rows.Columns
                            Dim value As Object = g.Cells(c.ColumnName).Value
                            If Not c.ReadOnly AndAlso Convert.ToString(r(c)) <> Convert.ToString(value) Then r(c) = If(Convert.ToString(value) = "", DBNull.Value, value)
                        Next
                        If r.RowState = DataRowState.Added Then r(d.Item1.RelationField) = SelectedId
                    Next
                    BookData.Save(d.Item2, rows)
                    ShowRows(d.Item3, rows, d.Item2.KeyField, d.Item1.RelationField)
                Next
                MessageBox.Show("Documento guardado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show(String.Format("Guardar: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub
    End Class
End Namespace
