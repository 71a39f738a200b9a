Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.General.CLS_Enumeradores
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

Namespace BusinessLayer
    ''' <summary>
    ''' Road freight (autotransporte federal): the national captures (integrators of the host's
    ''' eBook engine) and the help books of the vehicle data. A capture has the series' operations
    ''' book as header, narrowed by the series' subset, and the national waybill views as details
    ''' (complement, locations, goods) joined by the operation id.
    ''' </summary>
    Public Class CLS_CartaPorteAutoTransporteFederal_BAL

        Public Function getOrCreateIntegradorPropietarioTP_ATF_NAC(bookName As String, serie As String, operationType As Integer, subset As CLS_SubsetInfo) As CLS_IntegratorConfig_Info
            Return GetOrCreate("CP_PTP_ATF_NAC", "Propietario de la mercancía, transporte propio", bookName, serie, operationType, subset)
        End Function

        Public Function getOrCreateIntegradorPropietarioTC_ATF_NAC(bookName As String, serie As String, operationType As Integer, subset As CLS_SubsetInfo) As CLS_IntegratorConfig_Info
            Return GetOrCreate("CP_PTC_ATF_NAC", "Propietario de la mercancía, transporte contratado", bookName, serie, operationType, subset)
        End Function

        Public Function getOrCreateIntegradorTransportistaTP_ATF_NAC(bookName As String, serie As String, operationType As Integer, subset As CLS_SubsetInfo) As CLS_IntegratorConfig_Info
            Return GetOrCreate("CP_TTP_ATF_NAC", "Transportista", bookName, serie, operationType, subset)
        End Function

        Public Function getOrCreateIntegradorLogisticaTC_ATF_NAC(bookName As String, serie As String, operationType As Integer, subset As CLS_SubsetInfo) As CLS_IntegratorConfig_Info
            Return GetOrCreate("CP_LTC_ATF_NAC", "Logística, transporte contratado", bookName, serie, operationType, subset)
        End Function

        ''' <summary>
        ''' The capture that belongs to no series: the national complement itself is its header,
        ''' with its locations and goods.
        ''' </summary>
        Public Function getOrCreateIntegradorPropietarioPL_ATF_NAC() As CLS_IntegratorConfig_Info
            Const clave As String = "CP_PPL_ATF_NAC"
            Dim bal As New CLS_IntegratorConfig_BAL
            Dim info As CLS_IntegratorConfig_Info = bal.GetIntegratorConfig(clave)
            If info IsNot Nothing Then Return info
            info = New CLS_IntegratorConfig_Info With {.Key = clave, .Description = "Carta Porte autotransporte federal nacional - Propietario",
                                                       .BookId = CLS_VistasATF_DAL.BookId(CLS_VistasATF_DAL.ComplementoNacional)}
            AddDetail(info, CLS_VistasATF_DAL.Ubicacion, "Ubicaciones")
            AddDetail(info, CLS_VistasATF_DAL.MercanciaNacional, "Mercancías")
            bal.Save(info)
            Return info
        End Function

        ''' <summary>Registers the help books (lookup catalogs) of the vehicle, permit and insurance data.</summary>
        Public Sub GetOrCreateHelpsAutoTransporteFederal()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.AutoTransporteFederal, eCartaPorteSeccion.AutoTransporteFedSCT, eCartaPorteSeccion.AutoTransporteFedVehiculo)
        End Sub

        ''' <summary>
        ''' The series' capture of this kind: key &lt;clave&gt;_&lt;SERIE&gt;_&lt;I|T&gt; (I income, voucher type 1;
        ''' T transfer, type 5), the name CTRL_SeleccionarIntegradores gives it. An existing one is
        ''' returned as it is.
        ''' </summary>
        Private Function GetOrCreate(clave As String, descripcion As String, bookName As String, serie As String, operationType As Integer, subset As CLS_SubsetInfo) As CLS_IntegratorConfig_Info
            If String.IsNullOrWhiteSpace(serie) Then Throw New ArgumentException("No se indicó la serie.")
            Dim key As String = String.Format("{0}_{1}_{2}", clave, serie, If(operationType = 1, "I", If(operationType = 5, "T", "")))
            Dim bal As New CLS_IntegratorConfig_BAL
            Dim info As CLS_IntegratorConfig_Info = bal.GetIntegratorConfig(key)
            If info IsNot Nothing Then Return info
            Dim bookId As Integer = CLS_eBook_DAL.BookId(bookName)
            If bookId <= 0 Then Throw New Exception(String.Format("No existe el book ""{0}"" de la serie {1}.", bookName, serie))
            info = New CLS_IntegratorConfig_Info With {.Key = key, .Description = String.Format("Carta Porte autotransporte federal nacional - {0} - Serie {1}", descripcion, serie),
                                                       .BookId = bookId, .SubsetId = If(subset Is Nothing, 0, subset.Id)}
            AddDetail(info, CLS_VistasATF_DAL.ComplementoNacional, "Carta Porte")
            AddDetail(info, CLS_VistasATF_DAL.Ubicacion, "Ubicaciones")
            AddDetail(info, CLS_VistasATF_DAL.MercanciaNacional, "Mercancías")
            bal.Save(info)
            Return info
        End Function

        Private Shared Sub AddDetail(info As CLS_IntegratorConfig_Info, vista As String, titulo As String)
            info.Details.Add(New CLS_IntegratorDetail_Info With {.BookId = CLS_VistasATF_DAL.BookId(vista), .RelationField = CLS_VistasATF_DAL.RelationField, .Caption = titulo})
        End Sub
    End Class
End Namespace
