' Holds the interface settings as a plain property bag with no logic: text properties start empty
' rather than Nothing, counts and switches start at 0 and False, and the four processing choices
' are typed by the host's enums.
Imports Facturak = LORVAVEX.MINETRA.Satelites.Facturak

Namespace EntityObjects
    ''' <summary>
    ''' The interface configuration edited by InterfaceConfigForm (CPAV). The four choices use the
    ''' host's enums, whose names the form lists; the form stores each as its list position.
    ''' </summary>
    Public Class CLS_ConfiguracionInfo
        Public Property SucursalPrefix As String = String.Empty
        Public Property AutoStart As Boolean
        Public Property Attemps As Integer
        Public Property DefaultMail As String = String.Empty
        Public Property AutomaticSendToMailFactura As Boolean
        Public Property AutomaticSendToMailNota As Boolean
        Public Property AutomaticSendToMailPagos As Boolean
        Public Property AutomaticSendToPrinterFactura As Boolean
        Public Property AutomaticSendToPrinterNota As Boolean
        Public Property AutomaticSendToPrinterPagos As Boolean
        Public Property PrinterNameFacturas As String = String.Empty
        Public Property PrinterNameNotas As String = String.Empty
        Public Property NumberOfCopiesFactura As Integer
        Public Property NumberOfCopiesNotas As Integer
        Public Property InputDirectory As String = String.Empty
        Public Property OutputDirectory As String = String.Empty
        Public Property TempDirectory As String = String.Empty
        Public Property AutoSaveClients As Boolean
        Public Property AutoSaveProducts As Boolean
        Public Property AutoPrintPreInvoice As Boolean
        Public Property SavePrePago As Boolean
        ''' <summary>
        ''' The Facturak alias points at the host's own CLS_ConfiguracionInfo, which has the same
        ''' name as this class; going through the alias keeps these nested enum types from resolving
        ''' against this class.
        ''' </summary>
        Public Property InterfaseType As Facturak.CLS_ConfiguracionInfo.eInterfaseType
        Public Property ImportProcess As Facturak.CLS_ConfiguracionInfo.eImportProcess
        Public Property FeedBackProcess As Facturak.CLS_ConfiguracionInfo.eFeedBackProcess
        ''' <summary>
        ''' Encoding holds a host enum value, not a System.Text.Encoding, even though the property
        ''' name matches that type.
        ''' </summary>
        Public Property Encoding As Facturak.CLS_ConfiguracionInfo.eEncodingType
    End Class
End Namespace
