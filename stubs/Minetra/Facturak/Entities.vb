' Stand-in for the entity objects of the host's e-invoicing satellite (Facturak) and of the host's
' default books: company, address, series, voucher types, certificates, folio balance, general
' configuration, operations (pre-invoices) and their enums. Written from the module's callers.

Namespace LORVAVEX.MINETRA.CoreFoundation
    ''' <summary>An address; the fields the company, the receiver and the issuing place use.</summary>
    Public Class CLS_DomicilioInfo
        Public Property Calle As String = String.Empty
        Public Property NoExterior As String = String.Empty
        Public Property NoInterior As String = String.Empty
        Public Property Referencia As String = String.Empty
        Public Property Colonia As String = String.Empty
        Public Property Localidad As String = String.Empty
        Public Property Municipio As String = String.Empty
        Public Property Estado As String = String.Empty
        Public Property Pais As String = String.Empty
        Public Property CodigoPostal As String = String.Empty
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
    ''' <summary>The one company record (book eFact_CompanyInfo); Id is its document number.</summary>
    Public Class CLS_CompaniaInfo
        Public Property Id As Integer
        Public Property Rfc As String = String.Empty
        Public Property RazonSocial As String = String.Empty
        Public Property Telefono As String = String.Empty
        Public Property DomicilioFical As CLS_DomicilioInfo
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
    ''' <summary>The satellite's general configuration (table eFact_GeneralConfig).</summary>
    Public Class CLS_GeneralConfigInfo
        ''' <summary>
        ''' CFD versions in ascending order; the values run 0, 1, 2 ... in name order because the
        ''' configuration screens store the combo index as the value. Index 4 (the one
        ''' CTRL_ConfiguracionGeneral fixes) is v3_3, the same value as eVersion.v3_3.
        ''' </summary>
        Public Enum eCFDVersion
            v2_0 = 0
            v2_2 = 1
            v3_0 = 2
            v3_2 = 3
            v3_3 = 4
            v4_0 = 5
        End Enum

        ''' <summary>
        ''' Stamping providers (PAC). The screens preselect index 7, the local stamping service; in
        ''' this stand-in every provider is reached at the stamping replacement named by the setting.
        ''' </summary>
        Public Enum ePSECFDI
            Ninguno = 0
            Proveedor1 = 1
            Proveedor2 = 2
            Proveedor3 = 3
            Proveedor4 = 4
            Proveedor5 = 5
            Proveedor6 = 6
            ServicioLocal = 7
        End Enum

        Public Property Id As Integer
        Public Property CFDVersion As eCFDVersion
        Public Property RegimenFiscal As String = String.Empty
        Public Property EnProduccion As Boolean
        Public Property PSECFDI As ePSECFDI = ePSECFDI.ServicioLocal
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore.General
    ''' <summary>CFDI versions; same values as CLS_GeneralConfigInfo.eCFDVersion.</summary>
    Public Enum eVersion
        v2_0 = 0
        v2_2 = 1
        v3_0 = 2
        v3_2 = 3
        v3_3 = 4
        v4_0 = 5
    End Enum
End Namespace

Namespace LORVAVEX.MINETRA.Satelites.Facturak
    ''' <summary>What a voucher type does: nothing configured, an issued invoice, or a transfer.</summary>
    Public Enum TipoOperacion
        Ninguno = 0
        Emision = 1
        Traslado = 2
    End Enum

    ''' <summary>
    ''' Kind of CFDI of a voucher type. CartaPorte and Traslado name the same thing (a transfer
    ''' voucher carrying the waybill, with no payment data), so they share one value; Factura is a
    ''' plain income invoice; TrasladoIngresos an income invoice for a carriage service.
    ''' </summary>
    Public Enum TypeCFD
        Factura = 0
        Traslado = 1
        CartaPorte = 1
        TrasladoIngresos = 2
    End Enum

    ''' <summary>A voucher type (table eFact_TipoComprobante).</summary>
    Public Class CLS_TipoComprobanteInfo
        Public Property Id As Integer
        Public Property Descripcion As String = String.Empty
        Public Property TipoOperacion As TipoOperacion
        Public Property TipoCfd As TypeCFD
    End Class

    ''' <summary>An invoice series (table eFact_Series); Id is its NUM_DOC.</summary>
    Public Class CLS_SerieInfo
        Public Property Id As Integer
        Public Property Serie As String = String.Empty
        ''' <summary>The voucher type (eFact_TipoComprobante.NUM_DOC): 1 income, 5 transfer.</summary>
        Public Property OperationType As Integer
        ''' <summary>The book whose documents hold this series' operations.</summary>
        Public Property BookId As Integer
        Public Property NextFolio As Integer = 1
        Public Property FirstFolio As Integer = 1
        Public Property LastFolio As Integer
        Public Property ApprovalYear As Integer
        Public Property ApprovalNumber As String = String.Empty
        Public Property Active As Boolean = True
    End Class

    ''' <summary>A signing certificate (CSD) with its key (table eFact_Certificados).</summary>
    Public Class CLS_CertificadoInfo
        Public Property Id As Integer
        Public Property SerialNumber As String = String.Empty
        Public Property Rfc As String = String.Empty
        Public Property ValidFrom As Date
        Public Property ValidTo As Date
        Public Property Active As Boolean
        ''' <summary>The .cer file's bytes (DER).</summary>
        Public Property Certificate As Byte()
        ''' <summary>The .key file's bytes (encrypted PKCS#8, DER) and its password.</summary>
        Public Property PrivateKey As Byte()
        Public Property KeyPassword As String = String.Empty
    End Class

    ''' <summary>Folio balance: bought (sum of the purchases), consumed (stamped vouchers), purchases.</summary>
    Public Class CLS_FoliosControlInfo
        Public Property FoliosComprados As Integer
        Public Property FolioConsumidos As Integer
        ''' <summary>The purchases: FechaCompra, Cantidad, SerialKeyDET.</summary>
        Public Property Folios As DataTable
    End Class

    ''' <summary>The receiver of an operation.</summary>
    Public Class CLS_ReceptorInfo
        Public Property Rfc As String = String.Empty
        Public Property NombreComercial As String = String.Empty
        Public Property RazonSocial As String = String.Empty
        Public Property Email As String = String.Empty
        Public Property ResidenciaFiscal As String = String.Empty
        Public Property NumRegIdTrib As String = String.Empty
        Public Property DomicilioFical As New CoreFoundation.CLS_DomicilioInfo
    End Class

    ''' <summary>The branch (place) an operation is issued from, with its address.</summary>
    Public Class CLS_ExpedidoEnInfo
        Inherits CoreFoundation.CLS_DomicilioInfo
        Public Property Nombre As String = String.Empty
        Public Property LugarExpedicion As String = String.Empty
    End Class

    ''' <summary>
    ''' An operation (pre-invoice) of a series: header in eFact_Operacion, lines in
    ''' eFact_OperacionDetalle. A new one has its receiver and issuing place ready to fill.
    ''' </summary>
    Public Class CLS_OperacionInfo
        Public Property Id As Integer
        Public Property Serie As CLS_SerieInfo
        Public Property IsDraft As Boolean = True
        Public Property ExpedidoEn As New CLS_ExpedidoEnInfo
        Public Property Receptor As New CLS_ReceptorInfo
        Public Property UsoCFDI As String = String.Empty
        Public Property CondicionesPago As String = String.Empty
        Public Property MetodoPago As String = String.Empty
        Public Property FormaPago As String = String.Empty
        Public Property Moneda As String = String.Empty
        Public Property NumeroOrden As String = String.Empty
        Public Property Subtotal As Decimal
        Public Property DescuentoImporte As Decimal
        Public Property TotalIva As Decimal
        Public Property TotalImporte As Decimal
        Public Property GranTotal As Decimal
        Public Property Detalle As New List(Of CLS_OperacionDetalleInfo)
    End Class

    ''' <summary>A line (concept) of an operation. Every property is writable: the waybill editor copies them by reflection.</summary>
    Public Class CLS_OperacionDetalleInfo
        Public Property Identificacion As String = String.Empty
        Public Property ClaveProdServ As String = String.Empty
        Public Property Descripcion As String = String.Empty
        Public Property ClaveUnidad As String = String.Empty
        Public Property Unidades As String = String.Empty
        Public Property Cantidad As Decimal
        Public Property ValorUnitario As Decimal
        Public Property DescuentoImporte As Decimal
        Public Property IvaPorciento As Decimal
        Public Property IvaImporte As Decimal
        Public Property Importe As Decimal
    End Class

    ''' <summary>An outside invoice related to an operation.</summary>
    Public Class CLS_DocumentoRelacionInfo
        Public Property UUID As String = String.Empty
        Public Property ReceptorName As String = String.Empty
        Public Property ReceptorRFC As String = String.Empty
        Public Property Moneda As String = String.Empty
        Public Property SubTotal As Double
        Public Property IVA As Double
        Public Property Total As Double
        Public Property Monto As Double
        Public Property InvoiceDate As Date
        Public Property FechaTimbrado As Date
    End Class

    ''' <summary>Interface configuration enums; the screens store each combo index as the value, so values run 0, 1, 2 ... in name order.</summary>
    Public Class CLS_ConfiguracionInfo
        Public Enum eInterfaseType
            WithFiles = 0
            SQLGeneric = 1
            SQLGenericv1_0 = 2
            SQLGenericv2_0Ver3_2 = 3
            eWebServices = 4
        End Enum

        Public Enum eImportProcess
            Ninguno = 0
            SAPBusinessOne = 1
            ADSIDocs = 2
            DBISolutions = 3
            GADSIDocs = 4
            AdminPAQ = 5
            Tactica = 6
            Monyor = 7
            XMLQR = 8
            OasisHotel = 9
            StoreProcedure = 10
        End Enum

        Public Enum eFeedBackProcess
            Ninguno = 0
            Facturak2Fenrero = 1
            MsDynamicsGP = 2
        End Enum

        Public Enum eEncodingType
            UTF8 = 0
            Windows1252 = 1
        End Enum
    End Class

    ''' <summary>The cached CFD list report the designers place on their forms; it only holds its previewer.</summary>
    Public Class CachedRpt_Fctrk_CFDsListado
        Inherits System.ComponentModel.Component
        Public Property Previewer As Object
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
    ''' <summary>A series (by name) assigned to a user (the host's table eFact_UserSerie).</summary>
    Public Class CLS_UserSerieInfo
        Public Property Id As Integer
        Public Property Serie As String = String.Empty
        Public Property AsignadoAUsuario As String = String.Empty
    End Class
End Namespace
