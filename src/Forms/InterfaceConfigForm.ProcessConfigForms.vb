' Opens configuration documents for the hotel, stored-procedure and Dynamics GP interfaces from
' this ribbon form. Each opener follows the same steps. It builds the configuration book's
' structure through the interface's business class for this assembly and verifies it. It looks up
' the book id by name, then shows a modal document editor fixed to the document number that the
' business class supplies. Any exception along the way, including a failed structure check, ends
' in a message box prefixed with the method name instead of propagating.
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.WinForms.eBook

Namespace Forms
Partial Public Class InterfaceConfigForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Variables Globales"

#End Region

    ''' <summary>
    ''' Crea el Documento de Configuración de Interfaz Hotelera OASIS
    ''' </summary>
    Private Sub PerformDradaLinConfigForm()
        Try
            Dim InterfazBAL As New CLS_InterfazDradaLinBAL
            Dim EBookBAL As New CLS_Book()
            Dim IsOKStructure As Boolean
            ' IsOKStructure starts False, so unless the verification call sets it to True, the
            ' check below throws and the editor never opens.
            EBookBAL.VerifyBookStruct(CLS_InterfazDradaLinBAL.GetBookStructure(AssemblyName.GetAssemblyName), IsOKStructure)
            If Not IsOKStructure Then Throw New Exception("No fue posible verificar la estructura del libro de configuración.")

            ' Using disposes the dialog once ShowDialog returns, because a form shown modally is
            ' not disposed when it closes.
            Using xForm As New DocumentConfigForm()
                With xForm
                    .BookId = EBookBAL.GetId("InterfazDradaLinCfg")
                    .DocumentNumber = InterfazBAL.GetDocumentId
                    ' The editor is restricted to a single document, so the interface's one
                    ' configuration record is edited in place.
                    .OnlyOneDocument = True
                    .WindowState = System.Windows.Forms.FormWindowState.Normal
                    .ShowDialog()
                End With
            End Using

        Catch ex As Exception
            ' Only the exception message is shown; the stack trace and any inner exceptions are
            ' dropped.
            MessageBox.Show(String.Format("PerformDradaLinConfigForm: {0}", ex.Message))
        End Try
    End Sub

    Private Sub PerformFacturakToFenrero_ConfigForm()
        Try

        Catch ex As Exception
            MessageBox.Show(String.Format("PerformFacturakToFenrero_ConfigForm: {0}", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Crea el Documento de Configuración de Interfaz StoreProcedure
    ''' </summary>
    Private Sub PerformStoreProcedureConfigForm()
        Try
            Dim InterfazBAL As New CLS_InterfazStoreProcedureBAL
            Dim EBookBAL As New CLS_Book()
            Dim IsOKStructure As Boolean
            ' Same verify-then-open sequence as the hotel interface, differing only in the
            ' business class and the book name.
            EBookBAL.VerifyBookStruct(CLS_InterfazStoreProcedureBAL.GetBookStructure(AssemblyName.GetAssemblyName), IsOKStructure)
            If Not IsOKStructure Then Throw New Exception("No fue posible verificar la estructura del libro de configuración.")

            Using xForm As New DocumentConfigForm()
                With xForm
                    .BookId = EBookBAL.GetId("InterfazStoreProcCfg")
                    .DocumentNumber = InterfazBAL.GetDocumentId
                    .OnlyOneDocument = True
                    .WindowState = System.Windows.Forms.FormWindowState.Normal
                    .ShowDialog()
                End With
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("PerformStoreProcedureConfigForm: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Crea el Documento de Configuración de Interfaz MsDynamicsGP_Connection
    ''' </summary>
    Private Sub PerformMsDynamicsGPConnectionConfigForm()
        Try
            Dim InterfazBAL As New CLS_InterfazMsDynamicsGPBAL
            Dim EBookBAL As New CLS_Book()
            Dim IsOKStructure As Boolean
            EBookBAL.VerifyBookStruct(CLS_InterfazMsDynamicsGPBAL.GetBookStructure(AssemblyName.GetAssemblyName), IsOKStructure)
            If Not IsOKStructure Then Throw New Exception("No fue posible verificar la estructura del libro de configuración.")

            Using xForm As New DocumentConfigForm()
                With xForm
                    ' This string must match the name under which the book is registered, or the
                    ' lookup cannot find the right book.
                    .BookId = EBookBAL.GetId("Conexion Servidor")
                    .DocumentNumber = InterfazBAL.GetDocumentId
                    .OnlyOneDocument = True
                    .WindowState = System.Windows.Forms.FormWindowState.Normal
                    .ShowDialog()
                End With
            End Using

        Catch ex As Exception
            ' Errors, including a failed structure check, are reported here rather than rethrown,
            ' so the caller carries on normally.
            MessageBox.Show(String.Format("PerformMsDynamicsGPConnectionConfigForm: {0}", ex.Message))
        End Try
    End Sub

    Private Sub InterfaceConfigForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
