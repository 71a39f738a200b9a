Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace DataLayer
    ''' <summary>The module's views and their registration as books of the host's eBook engine.</summary>
    Friend Class CLS_eBook_DAL
        ''' <summary>Creates (or redefines) the view and registers it as a book; returns the book id.</summary>
        Public Shared Function GetOrCreateViewBook(name As String, description As String, keyField As String, selectSql As String) As Integer
            SqlHelper.Execute(String.Format("CREATE OR REPLACE VIEW {0} AS {1}", CLS_SqlDialect.Identifier(name), selectSql))
            Return RegisterBook(name, description, name, keyField)
        End Function

        ''' <summary>Registers an existing table or view as a book (its structure is left as it is).</summary>
        Public Shared Function RegisterBook(name As String, description As String, table As String, keyField As String) As Integer
            Dim book As New CLS_BookInfo With {.Name = name, .Description = description, .HeaderTableName = table, .KeyField = keyField}
            Dim ok As Boolean
            Dim books As New CLS_Book
            books.VerifyBookStruct(book, ok)
            If Not ok Then Throw New Exception(String.Format("No fue posible registrar el book ""{0}"".", name))
            Return book.Id
        End Function

        Public Shared Function BookId(name As String) As Integer
            Return New CLS_Book().GetId(name)
        End Function
    End Class
End Namespace
