' Stand-in for the host's default book of company data (LORVAVEX.MINETRA.CoreFoundation.eBook.
' BusinessLayer.DefaultBooks.CLS_CompaniaBAL): the one company record, table eFact_CompanyInfo.
Imports System.Data
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
    Public Class CLS_CompaniaBAL
        ''' <summary>The company record, or Nothing while none has been saved.</summary>
        Public Function GetCompaniaInfo() As CLS_CompaniaInfo
            Dim dt As DataTable = SqlHelper.GetTable("SELECT * FROM eFact_CompanyInfo ORDER BY Id LIMIT 1")
            If dt.Rows.Count = 0 Then Return Nothing
            Dim r As DataRow = dt.Rows(0)
            Return New CLS_CompaniaInfo With {
                .Id = CInt(r("Id")), .Rfc = Txt(r, "Rfc"), .RazonSocial = Txt(r, "RazonSocial"), .Telefono = Txt(r, "Telefono"),
                .DomicilioFical = New CLS_DomicilioInfo With {
                    .Calle = Txt(r, "Calle"), .NoExterior = Txt(r, "NoExterior"), .NoInterior = Txt(r, "NoInterior"),
                    .Referencia = Txt(r, "Referencia"), .Colonia = Txt(r, "Colonia"), .Localidad = Txt(r, "Localidad"),
                    .Municipio = Txt(r, "Municipio"), .Estado = Txt(r, "Estado"), .Pais = Txt(r, "Pais"), .CodigoPostal = Txt(r, "CodigoPostal")}}
        End Function

        ''' <summary>Creates or updates the company record; returns its Id (document number).</summary>
        Public Function Save(info As CLS_CompaniaInfo) As Integer
            Dim d As CLS_DomicilioInfo = If(info.DomicilioFical, New CLS_DomicilioInfo)
            Dim values() As Object = {info.Rfc, info.RazonSocial, info.Telefono, d.Calle, d.NoExterior, d.NoInterior, d.Referencia,
                                      d.Colonia, d.Localidad, d.Municipio, d.Estado, d.Pais, d.CodigoPostal, info.Id}
            If info.Id <= 0 Then
                Dim existing As CLS_CompaniaInfo = GetCompaniaInfo()
                If existing IsNot Nothing Then info.Id = existing.Id : values(13) = info.Id
            End If
            If info.Id > 0 Then
                SqlHelper.Execute("UPDATE eFact_CompanyInfo SET Rfc=@p0, RazonSocial=@p1, Telefono=@p2, Calle=@p3, NoExterior=@p4, NoInterior=@p5, Referencia=@p6, " &
                                  "Colonia=@p7, Localidad=@p8, Municipio=@p9, Estado=@p10, Pais=@p11, CodigoPostal=@p12 WHERE Id=@p13", values)
            Else
                info.Id = SqlHelper.Insert("INSERT INTO eFact_CompanyInfo (Rfc, RazonSocial, Telefono, Calle, NoExterior, NoInterior, Referencia, Colonia, Localidad, " &
                                           "Municipio, Estado, Pais, CodigoPostal) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)", values.Take(13).ToArray())
            End If
            Return info.Id
        End Function

        Private Shared Function Txt(r As DataRow, column As String) As String
            Return If(IsDBNull(r(column)), String.Empty, CStr(r(column)))
        End Function
    End Class
End Namespace
