' Stand-in for the host framework's eBook data access and record editor: reads a book's header
' table into a DataTable and writes the changed rows back (values as parameters); the editor
' shows one record's columns as labelled fields.
Imports System.Drawing
Imports System.Windows.Forms
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace LORVAVEX.MINETRA.WinForms.eBook
    Friend NotInheritable Class BookData
        Private Sub New()
        End Sub

        ''' <summary>Rows of the book's table; <paramref name="where"/> may use @p0, @p1 ... for the values.</summary>
        Public Shared Function Load(book As CLS_BookInfo, where As String, ParamArray values() As Object) As DataTable
            Dim sql As String = "SELECT * FROM " & CLS_Book.Quote(book.HeaderTableName) & If(String.IsNullOrEmpty(where), "", " WHERE " & where) & " ORDER BY " & CLS_Book.Quote(book.KeyField)
            Dim table As DataTable = SqlHelper.GetTable(sql, values)
            table.TableName = book.HeaderTableName
            ' Columns the database computes (generated columns) are shown but never written.
            Dim computed As New HashSet(Of String)(SqlHelper.GetTable("SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0 AND IS_GENERATED = 'ALWAYS'",
                                                                      book.HeaderTableName).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))), StringComparer.OrdinalIgnoreCase)
            For Each c As DataColumn In table.Columns
                c.ReadOnly = computed.Contains(c.ColumnName)
                c.AllowDBNull = True
                c.MaxLength = -1
            Next
            Return table
        End Function

        ''' <summary>Writes added, changed and deleted rows; new rows get the key the database gave them.</summary>
        Public Shared Sub Save(book As CLS_BookInfo, table As DataTable)
            Dim key As String = book.KeyField
            Dim data = table.Columns.Cast(Of DataColumn).Where(Function(c) Not c.ReadOnly AndAlso Not String.Equals(c.ColumnName, key, StringComparison.OrdinalIgnoreCase)).ToList()
            Dim name As String = CLS_Book.Quote(book.HeaderTableName)
            For Each row As DataRow In table.Rows.Cast(Of DataRow).ToList()
                Select Case row.RowState
                    Case DataRowState.Added
                        ' Fields left empty are not named, so the table's defaults apply to them. A key
                        ' given (a detail keyed by its header's id) is written; else the database gives it.
                        Dim given = data.Where(Function(c) Not row.IsNull(c)).ToList()
                        If Not row.IsNull(key) Then given.Add(table.Columns(key))
                        Dim sql As String = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", name,
                            String.Join(", ", given.Select(Function(c) CLS_Book.Quote(c.ColumnName))),
                            String.Join(", ", given.Select(Function(c, i) "@p" & i)))
                        Dim newKey As Integer = SqlHelper.Insert(sql, given.Select(Function(c) row(c)).ToArray())
                        If row.IsNull(key) Then row(key) = newKey
                    Case DataRowState.Modified
                        Dim values As New List(Of Object) From {row(key, DataRowVersion.Original)}
                        values.AddRange(data.Select(Function(c) row(c)))
                        SqlHelper.Execute(String.Format("UPDATE {0} SET {1} WHERE {2} = @p0", name,
                            String.Join(", ", data.Select(Function(c, i) CLS_Book.Quote(c.ColumnName) & " = @p" & (i + 1))), CLS_Book.Quote(key)), values.ToArray())
                    Case DataRowState.Deleted
                        SqlHelper.Execute(String.Format("DELETE FROM {0} WHERE {1} = @p0", name, CLS_Book.Quote(key)), row(key, DataRowVersion.Original))
                End Select
            Next
            table.AcceptChanges()
        End Sub
    End Class

    ''' <summary>Shows the columns of one record (all but the key) as labelled fields.</summary>
    Friend Class RecordEditor
        Inherits TableLayoutPanel

        Private ReadOnly editors As New Dictionary(Of String, Control)
        Private row As DataRow

        Public Sub New()
            ColumnCount = 2
            AutoScroll = True
            ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 170))
            ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        End Sub

        Public Sub ShowRow(keyField As String, row As DataRow)
            Me.row = row
            SuspendLayout()
            Controls.Clear()
            editors.Clear()
            RowStyles.Clear()
            RowCount = 0
            For Each c As DataColumn In row.Table.Columns
                If String.Equals(c.ColumnName, keyField, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim editor As Control
                If c.DataType Is GetType(Boolean) Then
                    editor = New CheckBox With {.Checked = Not row.IsNull(c) AndAlso CBool(row(c))}
                Else
                    editor = New TextBox With {.Text = If(row.IsNull(c), "", If(c.DataType Is GetType(DateTime), CDate(row(c)).ToString("yyyy-MM-dd HH:mm:ss"), Convert.ToString(row(c)))), .ReadOnly = c.ReadOnly}
                End If
                editor.Name = c.ColumnName
                editor.Dock = DockStyle.Fill
                editors(c.ColumnName) = editor
                Controls.Add(New Label With {.Text = c.ColumnName, .TextAlign = ContentAlignment.MiddleRight, .Dock = DockStyle.Fill}, 0, RowCount)
                Controls.Add(editor, 1, RowCount)
                RowStyles.Add(New RowStyle(SizeType.Absolute, 28))
                RowCount += 1
            Next
            ' An empty last row takes the spare height, so the fields keep their size.
            RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            RowCount += 1
            ResumeLayout()
        End Sub

        ''' <summary>Copies the fields into the record; a value of the wrong type is refused with its column's name.</summary>
        Public Sub StoreRow()
            For Each pair In editors
                Dim c As DataColumn = row.Table.Columns(pair.Key)
                If c.ReadOnly Then Continue For
                Dim check = TryCast(pair.Value, CheckBox)
                Dim value As Object
                If check IsNot Nothing Then
                    value = check.Checked
                ElseIf pair.Value.Text.Trim() = "" Then
                    value = If(c.DataType Is GetType(String) AndAlso Not row.IsNull(c), CObj(""), DBNull.Value)
                Else
                    Try
                        value = Convert.ChangeType(pair.Value.Text.Trim(), c.DataType)
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                        pair.Value.Focus()
                        Throw New Exception(String.Format("El valor del campo [{0}] no es válido.", c.ColumnName))
                    End Try
                End If
                If Not Equals(row(c), value) Then row(c) = value
            Next
        End Sub
    End Class
End Namespace
