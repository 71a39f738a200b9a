' Stand-in for the host framework's internal eBook books (LORVAVEX.MINETRA.CoreFoundation.eBook
' ...InternalBooks): subsets and integrator configurations, kept in the host stand-in's tables.
Imports LORVAVEX.EVRERA.DataAccess

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
    Public Class CLS_SubsetInfo
        Public Property Id As Integer
        Public Property Key As String
        Public Property Description As String
        Public Property BookId As Integer
        ''' <summary>0 when the subset shows every record of the book.</summary>
        Public Property FilterId As Integer
    End Class

    ''' <summary>A detail book of an integrator: its rows point at the header by RelationField.</summary>
    Public Class CLS_IntegratorDetail_Info
        Public Property BookId As Integer
        Public Property RelationField As String
        Public Property Caption As String
    End Class

    Public Class CLS_IntegratorConfig_Info
        Public Property Id As Integer
        Public Property Key As String
        Public Property Description As String
        ''' <summary>The header book captured by the integrator.</summary>
        Public Property BookId As Integer
        Public Property SubsetId As Integer
        Public Property Details As New List(Of CLS_IntegratorDetail_Info)
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
    Public Class CLS_SubSet
        ''' <summary>The subset with that key, or Nothing.</summary>
        Public Function GetSubSetConfiguration(key As String) As EntityObjects.InternalBooks.CLS_SubsetInfo
            Return Read("SELECT * FROM eBook_Subsets WHERE SubsetKey = @p0", key)
        End Function

        Public Function GetSubSetConfiguration(id As Integer) As EntityObjects.InternalBooks.CLS_SubsetInfo
            Return Read("SELECT * FROM eBook_Subsets WHERE Id = @p0", id)
        End Function

        ''' <summary>Stores the subset (by key: a new one or the one with the same key) and returns its id.</summary>
        Public Function Save(info As EntityObjects.InternalBooks.CLS_SubsetInfo) As Integer
            SqlHelper.Execute("INSERT INTO eBook_Subsets (SubsetKey, Description, BookId, FilterId) VALUES (@p0, @p1, @p2, @p3) " &
                              "ON DUPLICATE KEY UPDATE Description = VALUES(Description), BookId = VALUES(BookId), FilterId = VALUES(FilterId)",
                              info.Key, info.Description, info.BookId, If(info.FilterId > 0, CObj(info.FilterId), Nothing))
            info.Id = GetSubSetConfiguration(info.Key).Id
            Return info.Id
        End Function

        Private Shared Function Read(sql As String, value As Object) As EntityObjects.InternalBooks.CLS_SubsetInfo
            Dim t As DataTable = SqlHelper.GetTable(sql, value)
            If t.Rows.Count = 0 Then Return Nothing
            Dim r As DataRow = t.Rows(0)
            Return New EntityObjects.InternalBooks.CLS_SubsetInfo With {
                .Id = CInt(r("Id")), .Key = CStr(r("SubsetKey")), .Description = Convert.ToString(r("Description")),
                .BookId = CInt(r("BookId")), .FilterId = If(r.IsNull("FilterId"), 0, CInt(r("FilterId")))}
        End Function
    End Class

    Public Class CLS_IntegratorConfig_BAL
        ''' <summary>The integrator's id, or 0 when none has that key.</summary>
        Public Function GetId(key As String) As Integer
            Dim id As Object = SqlHelper.Scalar("SELECT Id FROM eBook_IntegratorConfig WHERE IntegratorKey = @p0", key)
            Return If(id Is Nothing, 0, Convert.ToInt32(id))
        End Function

        Public Function GetIntegratorConfig(key As String) As EntityObjects.InternalBooks.CLS_IntegratorConfig_Info
            Return Read("SELECT * FROM eBook_IntegratorConfig WHERE IntegratorKey = @p0", key)
        End Function

        Public Function GetIntegratorConfig(id As Integer) As EntityObjects.InternalBooks.CLS_IntegratorConfig_Info
            Return Read("SELECT * FROM eBook_IntegratorConfig WHERE Id = @p0", id)
        End Function

        ''' <summary>Stores the integrator and its detail books (by key) and returns its id.</summary>
        Public Function Save(info As EntityObjects.InternalBooks.CLS_IntegratorConfig_Info) As Integer
            SqlHelper.Execute("INSERT INTO eBook_IntegratorConfig (IntegratorKey, Description, BookId, SubsetId) VALUES (@p0, @p1, @p2, @p3) " &
                              "ON DUPLICATE KEY UPDATE Description = VALUES(Description), BookId = VALUES(BookId), SubsetId = VALUES(SubsetId)",
                              info.Key, info.Description, info.BookId, If(info.SubsetId > 0, CObj(info.SubsetId), Nothing))
            info.Id = GetId(info.Key)
            SqlHelper.Execute("DELETE FROM eBook_IntegratorDetails WHERE IntegratorId = @p0", info.Id)
            For i As Integer = 0 To info.Details.Count - 1
                Dim d = info.Details(i)
                SqlHelper.Execute("INSERT INTO eBook_IntegratorDetails (IntegratorId, BookId, RelationField, Caption, Position) VALUES (@p0, @p1, @p2, @p3, @p4)",
                                  info.Id, d.BookId, d.RelationField, d.Caption, i)
            Next
            Return info.Id
        End Function

        Private Shared Function Read(sql As String, value As Object) As EntityObjects.InternalBooks.CLS_IntegratorConfig_Info
            Dim t As DataTable = SqlHelper.GetTable(sql, value)
            If t.Rows.Count = 0 Then Return Nothing
            Dim r As DataRow = t.Rows(0)
            Dim info As New EntityObjects.InternalBooks.CLS_IntegratorConfig_Info With {
                .Id = CInt(r("Id")), .Key = CStr(r("IntegratorKey")), .Description = Convert.ToString(r("Description")),
                .BookId = CInt(r("BookId")), .SubsetId = If(r.IsNull("SubsetId"), 0, CInt(r("SubsetId")))}
            For Each d As DataRow In SqlHelper.GetTable("SELECT * FROM eBook_IntegratorDetails WHERE IntegratorId = @p0 ORDER BY Position", info.Id).Rows
                info.Details.Add(New EntityObjects.InternalBooks.CLS_IntegratorDetail_Info With {
                    .BookId = CInt(d("BookId")), .RelationField = CStr(d("RelationField")), .Caption = Convert.ToString(d("Caption"))})
            Next
            Return info
        End Function
    End Class
End Namespace
