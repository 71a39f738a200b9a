' Stand-in for the e-invoicing satellite's series resources in the eBook engine
' (LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL: CreateViewSerie,
' GetOrCreateDefaultSubset): the view of a series' operations and the series' default subset.
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

Namespace LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
    Partial Public Class CLS_SerieBAL
        ''' <summary>Creates (or replaces) the view <paramref name="viewName"/> over the book's operations of one voucher type.</summary>
        Public Sub CreateViewSerie(viewName As String, book As CLS_BookInfo, operationType As Integer)
            If book Is Nothing Then Throw New ArgumentNullException(NameOf(book))
            If String.IsNullOrWhiteSpace(viewName) Then Throw New ArgumentException("Indique el nombre de la vista.")
            ' A view cannot take parameters: the voucher type goes in as a formatted integer.
            SqlHelper.Execute(String.Format("CREATE OR REPLACE VIEW {0} AS SELECT * FROM {1} WHERE OperationType = {2}",
                                            CLS_Book.Quote(viewName), CLS_Book.Quote(book.HeaderTableName), CInt(operationType)))
        End Sub

        ''' <summary>The subset with this key; created over the book with the given filter when missing.</summary>
        Public Function GetOrCreateDefaultSubset(bookId As Integer, key As String, description As String, filterId As Integer) As CLS_SubsetInfo
            Dim subsets As New CLS_SubSet
            Dim existing = subsets.GetSubSetConfiguration(key)
            If existing IsNot Nothing Then Return existing
            Dim info As New CLS_SubsetInfo With {.Key = key, .Description = description, .BookId = bookId, .FilterId = filterId}
            subsets.Save(info)
            Return info
        End Function
    End Class
End Namespace
