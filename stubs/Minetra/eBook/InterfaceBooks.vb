' Stand-in for the host framework's interface configuration books (CLS_XMLQRBAL, CLS_InterfaseMonyorBAL,
' CLS_InterfazAdminPaqBAL, CLS_InterfazDradaLinBAL, CLS_InterfazStoreProcedureBAL, CLS_InterfazMsDynamicsGPBAL):
' each describes its settings book (registered and created by CLS_Book.VerifyBookStruct) and finds
' the book's one settings document, which DocumentConfigForm then edits.
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
    Public MustInherit Class InterfaceConfigBook
        Private ReadOnly bookName As String

        Protected Sub New(bookName As String)
            Me.bookName = bookName
        End Sub

        Protected Shared Function Describe(name As String, table As String, description As String, assemblyName As String, ParamArray fields() As String) As CLS_BookInfo
            Dim book As New CLS_BookInfo With {.Name = name, .HeaderTableName = table, .Description = description, .AssemblyName = assemblyName}
            For Each f In fields
                book.Fields.Add(New KeyValuePair(Of String, String)(f, "VARCHAR(255) NULL"))
            Next
            Return book
        End Function

        ''' <summary>The key of the book's settings document; an empty one is created when there is none.</summary>
        Public Function GetDocumentId() As Integer
            Dim book As CLS_BookInfo = New CLS_Book().GetBook(bookName)
            If book Is Nothing Then Throw New Exception(String.Format("No existe el book {0}.", bookName))
            Dim table As String = CLS_Book.Quote(book.HeaderTableName)
            Dim key As String = CLS_Book.Quote(book.KeyField)
            Dim id As Object = SqlHelper.Scalar(String.Format("SELECT MIN({0}) FROM {1}", key, table))
            If id IsNot Nothing Then Return Convert.ToInt32(id)
            Return SqlHelper.Insert(String.Format("INSERT INTO {0} () VALUES ()", table))
        End Function
    End Class

    Public Class CLS_XMLQRBAL
        Inherits InterfaceConfigBook
        Public Sub New()
            MyBase.New("XMLQRCfg")
        End Sub
        Public Shared Function GetBookStructure(assemblyName As String) As CLS_BookInfo
            Return Describe("XMLQRCfg", "XMLQRCfg", "Interfaz XML/QR", assemblyName, "DirectorioEntrada", "DirectorioSalida", "DirectorioErrores")
        End Function
    End Class

    Public Class CLS_InterfaseMonyorBAL
        Inherits InterfaceConfigBook
        Public Sub New()
            MyBase.New("InterfaseMonyorCfg")
        End Sub
        Public Shared Function GetBookStructure(assemblyName As String) As CLS_BookInfo
            Return Describe("InterfaseMonyorCfg", "InterfaseMonyorCfg", "Interfaz Monyor", assemblyName, "Sucursal", "Servidor", "BaseDatos", "Usuario", "Password")
        End Function
    End Class

    Public Class CLS_InterfazAdminPaqBAL
        Inherits InterfaceConfigBook
        Public Sub New()
            MyBase.New("AdminPaqDBFCfg")
        End Sub
        Public Shared Function GetBookStructure(assemblyName As String) As CLS_BookInfo
            Return Describe("AdminPaqDBFCfg", "AdminPaqDBFCfg", "Interfaz AdminPAQ", assemblyName, "RutaEmpresa", "ConceptoFactura", "ConceptoNotaCredito")
        End Function
    End Class

    Public Class CLS_InterfazDradaLinBAL
        Inherits InterfaceConfigBook
        Public Sub New()
            MyBase.New("InterfazDradaLinCfg")
        End Sub
        Public Shared Function GetBookStructure(assemblyName As String) As CLS_BookInfo
            Return Describe("InterfazDradaLinCfg", "InterfazDradaLinCfg", "Interfaz hotelera", assemblyName, "DirectorioEntrada", "DirectorioSalida")
        End Function
    End Class

    Public Class CLS_InterfazStoreProcedureBAL
        Inherits InterfaceConfigBook
        Public Sub New()
            MyBase.New("InterfazStoreProcCfg")
        End Sub
        Public Shared Function GetBookStructure(assemblyName As String) As CLS_BookInfo
            Return Describe("InterfazStoreProcCfg", "InterfazStoreProcCfg", "Interfaz por procedimiento almacenado", assemblyName, "Servidor", "BaseDatos", "Usuario", "Password", "ProcedimientoLectura", "ProcedimientoRespuesta")
        End Function
    End Class

    Public Class CLS_InterfazMsDynamicsGPBAL
        Inherits InterfaceConfigBook
        Public Sub New()
            MyBase.New("Conexion Servidor")
        End Sub
        Public Shared Function GetBookStructure(assemblyName As String) As CLS_BookInfo
            Return Describe("Conexion Servidor", "ConexionServidor", "Conexión al servidor de MS Dynamics GP", assemblyName, "Servidor", "BaseDatos", "Usuario", "Password")
        End Function
    End Class
End Namespace
