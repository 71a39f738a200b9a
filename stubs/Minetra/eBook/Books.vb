' Stand-in for the host framework's eBook engine registry (LORVAVEX.MINETRA.CoreFoundation.eBook):
' books (a named header table), filters over a book, subsets and integrators, kept in the host
' stand-in's tables (Schema/host.sql).
Imports LORVAVEX.EVRERA.DataAccess

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
    Public Class CLS_BookInfo
        Public Property Id As Integer
        Public Property Name As String
        Public Property Description As String
        Public Property HeaderTableName As String
        ''' <summary>The header table's key column (the document number).</summary>
        Public Property KeyField As String = "Id"
        Public Property AssemblyName As String
        ''' <summary>Column definitions (name, SQL type) used by VerifyBookStruct to create the table.</summary>
        Public Property Fields As New List(Of KeyValuePair(Of String, String))

        Friend Shared Function FromRow(row As DataRow) As CLS_BookInfo
            Return New CLS_BookInfo With {
                .Id = CInt(row("Id")), .Name = CStr(row("Name")), .Description = Convert.ToString(row("Description")),
                .HeaderTableName = CStr(row("HeaderTableName")), .KeyField = CStr(row("KeyField")),
                .AssemblyName = Convert.ToString(row("AssemblyName"))}
        End Function
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
    Public Class CLS_Book
        ''' <summary>The book's id, or 0 when there is no book with that name.</summary>
        Public Function GetId(name As String) As Integer
            Dim id As Object = SqlHelper.Scalar("SELECT Id FROM eBook_Books WHERE Name = @p0", name)
            Return If(id Is Nothing, 0, Convert.ToInt32(id))
        End Function

        Public Function GetBook(id As Integer) As EntityObjects.CLS_BookInfo
            Dim t As DataTable = SqlHelper.GetTable("SELECT * FROM eBook_Books WHERE Id = @p0", id)
            Return If(t.Rows.Count = 0, Nothing, EntityObjects.CLS_BookInfo.FromRow(t.Rows(0)))
        End Function

        Public Function GetBook(name As String) As EntityObjects.CLS_BookInfo
            Dim t As DataTable = SqlHelper.GetTable("SELECT * FROM eBook_Books WHERE Name = @p0", name)
            Return If(t.Rows.Count = 0, Nothing, EntityObjects.CLS_BookInfo.FromRow(t.Rows(0)))
        End Function

        ''' <summary>
        ''' Registers the book (or updates its registration) and makes its header table hold the
        ''' book's fields: creates the table when missing and adds missing columns.
        ''' <paramref name="isOk"/> tells whether the structure is in place afterwards.
        ''' </summary>
        Public Sub VerifyBookStruct(book As EntityObjects.CLS_BookInfo, ByRef isOk As Boolean)
            isOk = False
            If book Is Nothing OrElse String.IsNullOrEmpty(book.Name) OrElse String.IsNullOrEmpty(book.HeaderTableName) Then Return
            Dim table As String = Quote(book.HeaderTableName)
            Dim key As String = If(String.IsNullOrEmpty(book.KeyField), "Id", book.KeyField)
            Dim columns As New List(Of String) From {Quote(key) & " INT NOT NULL AUTO_INCREMENT PRIMARY KEY"}
            columns.AddRange(book.Fields.Select(Function(f) Quote(f.Key) & " " & f.Value))
            SqlHelper.Execute(String.Format("CREATE TABLE IF NOT EXISTS {0} ({1}) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4", table, String.Join(", ", columns)))
            Dim existing As DataTable = SqlHelper.GetTable("SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0", book.HeaderTableName)
            Dim names As New HashSet(Of String)(existing.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))), StringComparer.OrdinalIgnoreCase)
            For Each f In book.Fields.Where(Function(x) Not names.Contains(x.Key))
                SqlHelper.Execute(String.Format("ALTER TABLE {0} ADD COLUMN {1} {2}", table, Quote(f.Key), f.Value))
            Next
            SqlHelper.Execute("INSERT INTO eBook_Books (Name, Description, HeaderTableName, KeyField, AssemblyName) VALUES (@p0, @p1, @p2, @p3, @p4) " &
                              "ON DUPLICATE KEY UPDATE Description = VALUES(Description), HeaderTableName = VALUES(HeaderTableName), KeyField = VALUES(KeyField), AssemblyName = VALUES(AssemblyName)",
                              book.Name, If(book.Description, book.Name), book.HeaderTableName, key, book.AssemblyName)
            book.Id = GetId(book.Name)
            isOk = book.Id > 0
        End Sub

        ''' <summary>A table or column name written as a MariaDB identifier.</summary>
        Public Shared Function Quote(identifier As String) As String
            Return "`" & identifier.Replace("`", "``") & "`"
        End Function
    End Class

    ''' <summary>One condition line of a filter template.</summary>
    Public Class CLS_TemplateFilters_Detail
        Public Property VariableName As String
        Public Property Concatena As String
        Public Property FieldName As String
        Public Property FieldDescription As String
        Public Property FieldBookType As String
        Public Property SectionType As String
        Public Property [Operator] As String
        Public Property DefValue As String
    End Class

    ''' <summary>Filters over a book's header table (a DataView row filter plus its detail lines).</summary>
    Public Class CLS_TemplateFilters
        ''' <summary>The filter's id, or 0 when none has that description.</summary>
        Public Function GetId(description As String) As Integer
            Dim id As Object = SqlHelper.Scalar("SELECT Id FROM eBook_Filters WHERE Description = @p0", description)
            Return If(id Is Nothing, 0, Convert.ToInt32(id))
        End Function

        Public Function GetCondition(id As Integer) As String
            Return Convert.ToString(SqlHelper.Scalar("SELECT FilterCondition FROM eBook_Filters WHERE Id = @p0", id))
        End Function

        ''' <summary>Stores the filter (replacing one with the same description) and returns its id.</summary>
        Public Function Save(description As String, condition As String, bookName As String, details As List(Of CLS_TemplateFilters_Detail)) As Integer
            Dim id As Integer = GetId(description)
            If id > 0 Then
                SqlHelper.Execute("UPDATE eBook_Filters SET BookName = @p1, FilterCondition = @p2 WHERE Id = @p0", id, bookName, condition)
                SqlHelper.Execute("DELETE FROM eBook_FilterDetails WHERE FilterId = @p0", id)
            Else
                id = SqlHelper.Insert("INSERT INTO eBook_Filters (Description, BookName, FilterCondition) VALUES (@p0, @p1, @p2)", description, bookName, condition)
            End If
            If details IsNot Nothing Then
                For Each d In details
                    SqlHelper.Execute("INSERT INTO eBook_FilterDetails (FilterId, VariableName, Concatena, FieldName, FieldDescription, FieldBookType, SectionType, Operator, DefValue) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)",
                                      id, d.VariableName, d.Concatena, d.FieldName, d.FieldDescription, d.FieldBookType, d.SectionType, d.Operator, d.DefValue)
                Next
            End If
            Return id
        End Function
    End Class
End Namespace
