' Stand-in for the e-invoicing satellite's series, user series and voucher types
' (LORVAVEX.MINETRA.Satelites.Facturak: BusinessLayer.CLS_SerieBAL, BusinessLayer.CLS_UserSerieBAL,
' CLS_TipoComprobanteBAL) over the tables eFact_Series, eFact_UserSerie, eFact_TipoComprobante.
Imports System.Data
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace LORVAVEX.MINETRA.Satelites.Facturak
    Public Class CLS_TipoComprobanteBAL
        ''' <summary>Every voucher type: NUM_DOC, TypeDescription, TipoOperacion, TipoCfd.</summary>
        Public Function GetTiposComprobanteTable() As DataTable
            Return SqlHelper.GetTable("SELECT NUM_DOC, TypeDescription, TipoOperacion, TipoCfd FROM eFact_TipoComprobante ORDER BY NUM_DOC")
        End Function

        Public Function GetTipoComprobante(id As Integer) As CLS_TipoComprobanteInfo
            Dim rows = GetTiposComprobanteTable().Select("NUM_DOC = " & CInt(id).ToString())
            Return If(rows.Length = 0, Nothing, ToInfo(rows(0)))
        End Function

        ''' <summary>The voucher types that can be issued (those with an operation configured).</summary>
        Public Function GetTiposComprobanteParaEmision() As List(Of CLS_TipoComprobanteInfo)
            Return (From r As DataRow In GetTiposComprobanteTable().Rows Select info = ToInfo(r)
                    Where info.TipoOperacion <> TipoOperacion.Ninguno).ToList()
        End Function

        Private Shared Function ToInfo(r As DataRow) As CLS_TipoComprobanteInfo
            Return New CLS_TipoComprobanteInfo With {.Id = Num(r, "NUM_DOC"), .Descripcion = Txt(r, "TypeDescription"),
                .TipoOperacion = CType(Num(r, "TipoOperacion"), TipoOperacion), .TipoCfd = CType(Num(r, "TipoCfd"), TypeCFD)}
        End Function
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
    Partial Public Class CLS_SerieBAL
        Private Const SeriesColumns As String = "NUM_DOC, Series, OperationType, BookId, NextFolio, Active, ApprovalYear, ApprovalNumber, FirstFolio, LastFolio"

        ''' <summary>All series as the grids and combos bind them (columns named as eFact_Series).</summary>
        Public Function GetSeriesTable() As DataTable
            Return SqlHelper.GetTable("SELECT " & SeriesColumns & " FROM eFact_Series ORDER BY Series")
        End Function

        Public Function GetSeries() As List(Of CLS_SerieInfo)
            Return (From r As DataRow In GetSeriesTable().Rows Select ToInfo(r)).ToList()
        End Function

        ''' <summary>The series with this NUM_DOC, or Nothing.</summary>
        Public Function GetSerie(id As Object) As CLS_SerieInfo
            If id Is Nothing OrElse IsDBNull(id) Then Return Nothing
            Dim dt = SqlHelper.GetTable("SELECT " & SeriesColumns & " FROM eFact_Series WHERE NUM_DOC=@p0", CInt(id))
            Return If(dt.Rows.Count = 0, Nothing, ToInfo(dt.Rows(0)))
        End Function

        ''' <summary>Adds a series (Id 0) or updates it; returns its Id. A series name is stored once.</summary>
        Public Function Save(info As CLS_SerieInfo) As Integer
            If String.IsNullOrWhiteSpace(info.Serie) Then Throw New ArgumentException("Indique la serie.")
            If info.LastFolio < info.FirstFolio Then Throw New ArgumentException("El folio final debe ser mayor o igual al folio inicial.")
            Dim same = SqlHelper.Scalar("SELECT NUM_DOC FROM eFact_Series WHERE Series=@p0 AND NUM_DOC<>@p1", info.Serie.Trim, info.Id)
            If same IsNot Nothing Then Throw New ArgumentException(String.Format("La serie {0} ya existe.", info.Serie.Trim))
            Dim values() As Object = {info.Serie.Trim, info.OperationType, info.BookId, Math.Max(info.NextFolio, info.FirstFolio), info.Active,
                                      info.ApprovalYear, info.ApprovalNumber, info.FirstFolio, info.LastFolio, info.Id}
            If info.Id > 0 Then
                SqlHelper.Execute("UPDATE eFact_Series SET Series=@p0, OperationType=@p1, BookId=@p2, NextFolio=@p3, Active=@p4, ApprovalYear=@p5, " &
                                  "ApprovalNumber=@p6, FirstFolio=@p7, LastFolio=@p8 WHERE NUM_DOC=@p9", values)
            Else
                info.Id = SqlHelper.Insert("INSERT INTO eFact_Series (Series, OperationType, BookId, NextFolio, Active, ApprovalYear, ApprovalNumber, FirstFolio, LastFolio) " &
                                           "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)", values.Take(9).ToArray())
            End If
            Return info.Id
        End Function

        ''' <summary>Per series name, the percentage of its folio range already used.</summary>
        Public Function GetPorcentajeFoliosConsumidos() As Hashtable
            Dim result As New Hashtable
            For Each s In GetSeries()
                Dim range As Integer = s.LastFolio - s.FirstFolio + 1
                result(s.Serie) = If(range <= 0, 0, CInt(Math.Min(100, Math.Max(0, s.NextFolio - s.FirstFolio) * 100 \ range)))
            Next
            Return result
        End Function

        Private Shared Function ToInfo(r As DataRow) As CLS_SerieInfo
            Return New CLS_SerieInfo With {.Id = Num(r, "NUM_DOC"), .Serie = Txt(r, "Series"), .OperationType = Num(r, "OperationType"),
                .BookId = Num(r, "BookId"), .NextFolio = Num(r, "NextFolio"), .Active = Num(r, "Active") <> 0, .ApprovalYear = Num(r, "ApprovalYear"),
                .ApprovalNumber = Txt(r, "ApprovalNumber"), .FirstFolio = Num(r, "FirstFolio"), .LastFolio = Num(r, "LastFolio")}
        End Function
    End Class

    ''' <summary>
    ''' Series assigned to users (the host's table eFact_UserSerie: Serie, AsignadoAUsuario). The
    ''' callers pass a condition in SQL over the aliases "us" (user series) and "s" (series), e.g.
    ''' "us.AsignadoAUsuario='ANA'".
    ''' </summary>
    Public Class CLS_UserSerieBAL
        Public Function GetUserSerie(where As String) As List(Of CLS_UserSerieInfo)
            Dim dt = SqlHelper.GetTable("SELECT us.Id, us.Serie, us.AsignadoAUsuario FROM eFact_UserSerie us LEFT JOIN eFact_Series s ON s.Series = us.Serie WHERE " & where)
            Return (From r As DataRow In dt.Rows Select New CLS_UserSerieInfo With {
                        .Id = Num(r, "Id"), .Serie = Txt(r, "Serie"), .AsignadoAUsuario = Txt(r, "AsignadoAUsuario")}).ToList()
        End Function

        ''' <summary>The series (columns as CLS_SerieBAL.GetSeriesTable) assigned by the rows that meet the condition.</summary>
        Public Function GetUserSerieAsDataTable(where As String) As DataTable
            Return SqlHelper.GetTable("SELECT DISTINCT s.NUM_DOC, s.Series, s.OperationType, s.BookId, s.NextFolio, s.Active, s.ApprovalYear, s.ApprovalNumber, " &
                                      "s.FirstFolio, s.LastFolio FROM eFact_UserSerie us JOIN eFact_Series s ON s.Series = us.Serie WHERE " & where & " ORDER BY s.Series")
        End Function
    End Class
End Namespace
