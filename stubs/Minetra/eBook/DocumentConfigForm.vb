' Stand-in for the host framework's document editor (LORVAVEX.MINETRA.WinForms.eBook.DocumentConfigForm):
' edits one document (record) of a book's header table and saves it.
Imports System.Drawing
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace LORVAVEX.MINETRA.WinForms.eBook
    Public Class DocumentConfigForm
        Inherits Form

        Public Property BookId As Integer
        ''' <summary>The key of the document to open; 0 opens a new one (or, with OnlyOneDocument, the book's only one).</summary>
        Public Property DocumentNumber As Integer
        ''' <summary>The book holds a single document: no "Nuevo", and it opens the existing one.</summary>
        Public Property OnlyOneDocument As Boolean
        ''' <summary>Address of the help page the "Documentación" button opens.</summary>
        Public Property UrlDocumentation As String

        Private book As CLS_BookInfo
        Private table As DataTable
        Private ReadOnly editor As New RecordEditor With {.Dock = DockStyle.Fill}
        Private ReadOnly tools As New ToolStrip()
        Private ReadOnly newButton As New ToolStripButton("Nuevo")

        Public Sub New()
            Text = "Documento"
            Size = New Size(560, 600)
            StartPosition = FormStartPosition.CenterParent
            KeyPreview = True
            AddHandler KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then Close()
            Dim saveButton As New ToolStripButton("Guardar")
            Dim docButton As New ToolStripButton("Documentación")
            Dim closeButton As New ToolStripButton("Cerrar")
            AddHandler saveButton.Click, Sub() SaveDocument()
            AddHandler newButton.Click, Sub() OpenDocument(0)
            AddHandler docButton.Click, Sub() If Not String.IsNullOrEmpty(UrlDocumentation) Then Process.Start(UrlDocumentation)
            AddHandler closeButton.Click, Sub() Close()
            tools.Items.AddRange(New ToolStripItem() {saveButton, newButton, docButton, closeButton})
            AddHandler Load, Sub()
                                 docButton.Visible = Not String.IsNullOrEmpty(UrlDocumentation)
                                 newButton.Visible = Not OnlyOneDocument
                             End Sub
            Controls.Add(editor)
            Controls.Add(tools)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            Try
                book = New CLS_Book().GetBook(BookId)
                If book Is Nothing Then Throw New Exception(String.Format("No existe el book {0}.", BookId))
                Text = If(String.IsNullOrEmpty(book.Description), book.Name, book.Description)
                OpenDocument(DocumentNumber)
            Catch ex As Exception
                MessageBox.Show(String.Format("DocumentConfigForm: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                BeginInvoke(New MethodInvoker(AddressOf Close))
            End Try
        End Sub

        Private Sub OpenDocument(number As Integer)
            If number > 0 Then
                table = BookData.Load(book, CLS_Book.Quote(book.KeyField) & " = @p0", number)
            ElseIf OnlyOneDocument Then
                table = BookData.Load(book, Nothing)
            Else
                table = BookData.Load(book, "1 = 0")
            End If
            If table.Rows.Count = 0 Then table.Rows.Add(table.NewRow())
            Dim row As DataRow = table.Rows(0)
            DocumentNumber = If(row.IsNull(book.KeyField), 0, CInt(row(book.KeyField)))
            editor.ShowRow(book.KeyField, row)
        End Sub

        Private Sub SaveDocument()
            Try
                editor.StoreRow()
                BookData.Save(book, table)
                DocumentNumber = CInt(table.Rows(0)(book.KeyField))
                DialogResult = DialogResult.None
                MessageBox.Show("Documento guardado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show(String.Format("Guardar: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub
    End Class
End Namespace
