' Stand-in for the host framework's small WinForms helpers (LORVAVEX.MINETRA.WinForms.Common...):
' file and folder pickers, command-line arguments and the grid export.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Namespace LORVAVEX.MINETRA.WinForms.Common
    Public NotInheritable Class CLS_ExecutableArguments
        Private Sub New()
        End Sub

        ''' <summary>The value of an argument written KEY=value (also /KEY=value, -KEY:value); "" if absent.</summary>
        Public Shared Function ArgumentRequest(commandLine As ReadOnlyCollection(Of String), key As String) As String
            If commandLine Is Nothing Then Return String.Empty
            For Each arg As String In commandLine
                Dim a As String = arg.TrimStart("/"c, "-"c)
                Dim sep As Integer = a.IndexOfAny({"="c, ":"c})
                If sep > 0 AndAlso String.Equals(a.Substring(0, sep), key, StringComparison.OrdinalIgnoreCase) Then
                    Return a.Substring(sep + 1).Trim(""""c)
                End If
            Next
            Return String.Empty
        End Function
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.WinForms.Common.Classes
    Public NotInheritable Class CLS_FileAccess
        Private Sub New()
        End Sub

        ''' <summary>Asks for one file; returns its full path, or "" when cancelled.</summary>
        Public Shared Function PerformOpenFileDialog(title As String, filter As String, defaultExtension As String) As String
            Using dialog As New OpenFileDialog With {.Title = title, .Filter = filter, .DefaultExt = defaultExtension, .CheckFileExists = True}
                If dialog.ShowDialog() = DialogResult.OK Then Return dialog.FileName
            End Using
            Return String.Empty
        End Function
    End Class

    Public NotInheritable Class CLS_Directory
        Private Sub New()
        End Sub

        ''' <summary>Asks for a folder; returns its path, or "" when cancelled.</summary>
        Public Shared Function SelectPath() As String
            Using dialog As New FolderBrowserDialog With {.ShowNewFolderButton = True}
                If dialog.ShowDialog() = DialogResult.OK Then Return dialog.SelectedPath
            End Using
            Return String.Empty
        End Function
    End Class

    Public NotInheritable Class CLS_Excel
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Writes the rows of the grid's data source (its visible columns when the grid tells them)
        ''' to a CSV file that spreadsheet programs open, then opens it. Returns the file's path.
        ''' </summary>
        Public Shared Function ExportAndOpenExcelFile(grid As Object) As String
            Dim table As DataTable = ToTable(grid.DataSource)
            If table Is Nothing Then Throw New InvalidOperationException("La tabla no tiene datos para exportar.")
            Dim fields As New List(Of KeyValuePair(Of String, String))
            Try
                For Each column In grid.MainView.Columns
                    If column.Visible AndAlso table.Columns.Contains(column.FieldName) Then
                        fields.Add(New KeyValuePair(Of String, String)(column.FieldName, If(String.IsNullOrEmpty(column.Caption), column.FieldName, column.Caption)))
                    End If
                Next
            Catch ex As MissingMemberException
                fields.Clear()
            End Try
            If fields.Count = 0 Then
                For Each c As DataColumn In table.Columns
                    If c.DataType IsNot GetType(Byte()) Then fields.Add(New KeyValuePair(Of String, String)(c.ColumnName, c.Caption))
                Next
            End If
            Dim sb As New StringBuilder()
            sb.AppendLine(String.Join(",", fields.Select(Function(f) Quote(f.Value))))
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                sb.AppendLine(String.Join(",", fields.Select(Function(f) Quote(Convert.ToString(row(f.Key))))))
            Next
            Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), String.Format("Export_{0:yyyyMMdd_HHmmss}.csv", DateTime.Now))
            File.WriteAllText(path, sb.ToString(), New UTF8Encoding(True))
            Try
                Process.Start(path)
            Catch ex As Exception
                MessageBox.Show(String.Format("Archivo exportado en {0}", path), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            Return path
        End Function

        Private Shared Function Quote(value As String) As String
            Return """" & If(value, "").Replace("""", """""") & """"
        End Function

        Private Shared Function ToTable(source As Object) As DataTable
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable)
            If TypeOf source Is DataView Then Return DirectCast(source, DataView).ToTable()
            If TypeOf source Is DataSet AndAlso DirectCast(source, DataSet).Tables.Count > 0 Then Return DirectCast(source, DataSet).Tables(0)
            Dim list = TryCast(source, System.Collections.IEnumerable)
            If list Is Nothing Then Return Nothing
            Dim table As New DataTable()
            For Each item In list
                Dim props = item.GetType().GetProperties()
                If table.Columns.Count = 0 Then
                    For Each p In props
                        table.Columns.Add(p.Name, GetType(String))
                    Next
                End If
                table.Rows.Add(props.Select(Function(p) CObj(Convert.ToString(p.GetValue(item, Nothing)))).ToArray())
            Next
            Return table
        End Function
    End Class
End Namespace
