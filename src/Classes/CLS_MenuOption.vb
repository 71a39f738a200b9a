' Maps menu option keys to the Carta Porte module's screens and maintenance tasks. PerformOption
' normalizes the key held by the BaseMenuOptions base class and calls one private routine per key.
' Most routines open a form modally, call an existing flow, or open a named subset, and show any
' exception in a message box instead of rethrowing it. The CHKAUTO path is different: it runs the
' table-structure check without a window, reports over a named pipe, and then ends the whole
' process. SendMessage relies on the pipe field that only ChkAuto sets.
Imports CartaPorte.Forms
Imports CartaPorte.eBook
Imports CartaPorte.Forms.eBook
Imports CartaPorte.Common
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.WinForms
Imports System.IO.Pipes
Imports CartaPorteCore.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms


Namespace Classes
    Public Class CLS_MenuOption
        Inherits BaseMenuOptions

        ''' <summary>
        ''' Pipe used to report the unattended check's progress and errors; it is only assigned in
        ''' ChkAuto, and SendMessage writes to it.
        ''' </summary>
        Private namedPipeClientStream As NamedPipeClientStream
        ''' <summary>
        ''' Passed to NamedPipeClientStream as the pipe name, so the client looks for a pipe with
        ''' this name on the local machine.
        ''' </summary>
        Private Const Server As String = "ConnectionServer"

        ''' <summary>
        ''' The raw key string goes to the base class, which keeps it as OptionKeys for
        ''' PerformOption.
        ''' </summary>
        Public Sub New(ByVal MenuOptionKeys As String)
            MyBase.New(MenuOptionKeys)
        End Sub

        ''' <summary>
        ''' Trimming and upper-casing the key lets, for example, " cpaa " select the same branch as
        ''' "CPAA". Each handler catches its own errors, except ChkAuto, which exits the process. An
        ''' unrecognized key throws an exception that carries the normalized key, and that exception
        ''' reaches the caller.
        ''' </summary>
        Public Overrides Sub PerformOption()
            Select Case OptionKeys.Trim().ToUpper
                Case "CHK"
                    ExecuteCHK()
                Case "CHKAUTO"
                    ChkAuto()
                Case "CPAA"
                    PerformFormDatosEmpresa(Nothing)
                Case "CPAB"
                    PerformFormCertificados()
                Case "CPAC"
                    PerformGeneralConfig()
                Case "CPAD"
                    PerformFormSeriesFolios()
                Case "CPAE"
                    PerformFormControlFolios()
                Case "CPAF"
                    PerformFormNuevaPrefactura()
                Case "CPAG"
                    PerformPendientesPorEmitir()
                Case "CPAH"
                    PerformComprobantesEmitidos()
                Case "CPAI"
                    PerformFormDescargarCatalogos()
                Case "CPAJ"
                    PerformFormAsistente()
                Case "CPAK"
                    PerformSubConjuntoOperadores()
                Case "CPAL"
                    PerformSubConjuntoPropietarios()
                Case "CPAM"
                    PerformSubConjuntoArrendatarios()
                Case "CPAN"
                    PerformSubConjuntoNotificados()
                Case "CPAO"
                    PerformSubConjuntoUbicaciones()
                Case "CPAP"
                    PerformSubConjuntoClientes()
                Case "CPAQ"
                    PerformSubConjuntoSucursales()
                Case "CPAR"
                    PerformSubConjuntoProductos()
                Case "CPAS"
                    PerformSubConjuntoAutotransportesFederal()
                Case "CPAT"
                    PerformImportXMLEDICP()
                Case "CPAU"
                    PerformFormCapturas()
                Case "CPAV"
                    PerformConfigInterfase()
                Case "CPAW"
                    PerformSubConjuntoMercancias()
                Case Else
                    Throw New Exception(String.Format("No existe la opción [{0}]", OptionKeys.Trim().ToUpper))
            End Select

        End Sub

        ''' <summary>
        ''' Runs the table-structure check for a separate process listening on the pipe, with no
        ''' dialogs. Connect() has no timeout, so it waits until the listening side exists. The
        ''' progress handler is attached only after the connection is made, so every progress
        ''' message can be written. Because Environment.Exit sits in Finally, the process ends with
        ''' exit code 0 whether the check succeeds or fails, and no later menu code runs.
        ''' </summary>
        Private Sub ChkAuto()
            Try
                namedPipeClientStream = New NamedPipeClientStream(Server)
                Dim ChkBal As New AssemblyCheckBusiness
                namedPipeClientStream.Connect()
                AddHandler ChkBal.ProgressPercent, AddressOf ProgressPercent
                ChkBal.ExecuteAssemblyBookStructure()
            Catch ex As Exception
                ' Failures are reported as text prefixed with "[ERROR]:" rather than through the
                ' exit code, which is always 0.
                SendMessage(String.Format("[ERROR]:{0}", ex.Message))
            Finally
                Environment.Exit(0)
            End Try
        End Sub

        ''' <summary>
        ''' Receives the check's ProgressPercent event and forwards it. For example, a value of 40
        ''' is sent as "[PROGRESS]40".
        ''' </summary>
        Private Sub ProgressPercent(ByVal porcentaje As Integer)
            SendMessage("[PROGRESS]" & porcentaje.ToString)
        End Sub

        ''' <summary>
        ''' The bytes are written with no separator or length, so the reader sees consecutive
        ''' messages as one text stream, divided only by the bracketed prefixes. ASCII encoding
        ''' replaces characters outside ASCII, such as accented letters in exception messages, with
        ''' '?'.
        ''' </summary>
        Private Sub SendMessage(ByVal Message As String)
            Dim Buffer As Byte() = System.Text.Encoding.ASCII.GetBytes(Message)
            namedPipeClientStream.Write(Buffer, 0, Buffer.Length)
        End Sub

        ''' <summary>
        ''' Interactive version of the structure check. It runs only after the user answers Yes to
        ''' the confirmation prompt.
        ''' </summary>
        Private Sub ExecuteCHK()
            Try
                If (MessageBox.Show("Con este proceso verificará la estructura de las tablas que usa el módulo de <CartaPorte>. El proceso puede tardar un par de minutos. ¿Confirma que desea ejecutar el proceso de verificación de tablas?", "Pregunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                    Dim ChkBal As New AssemblyCheckBusiness
                    ' The progress form gets the check object's ProgressTable and is shown
                    ' modelessly. The check then runs on the same thread while the form stays
                    ' open.
                    Using frm As New xFrmProgress(ChkBal.ProgressTable)
                        frm.Show()
                        ChkBal.ExecuteAssemblyBookStructure()
                        ' The bar is forced to 100 after the check returns. The half-second pause
                        ' keeps the full bar visible before the completion message box appears.
                        frm.ProgressBarControl1.EditValue = 100
                        Threading.Thread.Sleep(500)
                        MessageBox.Show("Proceso de verificación terminado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("ExecuteCHK: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the import form modally. Using disposes the form once the dialog closes.
        ''' </summary>
        Private Sub PerformImportXMLEDICP()
            Try
                Using frm As New CartaPorteImportForm
                    frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformImportXMLEDICP: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the company-data document in the generic document form, using the book registered
        ''' under "eFact_CompanyInfo". When startup arguments are supplied, a URLDOC argument sets
        ''' the form's documentation link.
        ''' </summary>
        Private Sub PerformFormDatosEmpresa(e As ApplicationServices.StartupEventArgs)
            Try
                Dim CLS_Compania_BAL As New CLS_CompaniaBAL
                Dim cia As CLS_CompaniaInfo = CLS_Compania_BAL.GetCompaniaInfo
                Dim BookId As Integer = New CLS_Book().GetId("eFact_CompanyInfo")
                Dim DocumentNumber As Integer
                ' DocumentNumber stays 0 when there is no company record or its Id is not
                ' positive. In that case the form is opened without a document number.
                If Not cia Is Nothing AndAlso cia.Id > 0 Then DocumentNumber = cia.Id
                ' GetId returning 0 or less is treated as "book not found". The form is skipped
                ' and a warning is shown instead.
                If BookId > 0 Then
                    Using Frm As New DocumentConfigForm
                        With Frm
                            .BookId = BookId
                            If DocumentNumber > 0 Then .DocumentNumber = DocumentNumber
                            If Not e Is Nothing Then
                                Dim URLDocumentation As String = CLS_ExecutableArguments.ArgumentRequest(e.CommandLine, "URLDOC")
                                If Not String.IsNullOrEmpty(URLDocumentation) Then .UrlDocumentation = URLDocumentation
                            End If
                            .WindowState = FormWindowState.Normal
                            ' The form is restricted to a single document and opened modally, so
                            ' the caller resumes only after it closes.
                            .OnlyOneDocument = True
                            .ShowDialog()
                        End With
                    End Using
                Else
                    MessageBox.Show("No se encuentra el book de datos de la empresa.", "Importante", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Concat("PerformFormDatosEmpresa: ", ex.Message))
            End Try
        End Sub

        ''' <summary>
        ''' Opens the certificates form from the eFacturas WinForms library modally and disposes it
        ''' afterwards.
        ''' </summary>
        Private Sub PerformFormCertificados()
            Try
                Using Frm As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.xFEC230011
                    Frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("ExecuteCHK: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' The series form opens only after three checks, in this order: a company record exists,
        ''' the general configuration exists, and the configured CFDI version is at least 3.3. Each
        ''' failed check shows a message and returns early.
        ''' </summary>
        Private Sub PerformFormSeriesFolios()
            Try
                Dim cia As CLS_CompaniaInfo = New CLS_CompaniaBAL().GetCompaniaInfo
                If cia Is Nothing Then
                    ' When there is no company yet, the user can jump straight to the company-data
                    ' form. The series form is still not opened, even if the user completes that
                    ' form.
                    If (MessageBox.Show(String.Format("Configure los datos de la compañia antes de continuar.{0}¿Abrir configuración de la compañia?", vbLf), "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes) Then PerformFormDatosEmpresa(Nothing)
                    Exit Sub
                End If
                Dim General As CLS_GeneralConfig_Info = New CartaPorteCore.BusinessLayer.CLS_GeneralConfig_BAL().GetGeneralConfig()
                If General Is Nothing Then
                    MessageBox.Show("No se a llenado la configuración general.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' The version gate compares enum values. For example, a configuration set to a
                ' version below V33 stops here, while V33 or later continues to the form.
                If General.CFDVersion < eVersion.V33 Then
                    MessageBox.Show("Solo es posible crear las series para la versión 3.3 en adelante de los Cfdi's. Verifique la configuración general.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Using Frm As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.xFEC240012
                    Frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("ExecuteCHK: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the folio-control form from the eFacturas library modally.
        ''' </summary>
        Private Sub PerformFormControlFolios()
            Try
                Using Frm As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.xFEC260010
                    Frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("ExecuteCHK: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the module's general configuration form. PerformFormSeriesFolios reads the
        ''' settings saved there, including the CFDI version.
        ''' </summary>
        Private Sub PerformGeneralConfig()
            Try
                Using Frm As New GeneralConfigurationForm
                    Frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformGeneralConfig: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Starts a new pre-invoice for the transport type given as the first inherited parameter.
        ''' With no parameters, it explains the expected codes and stops.
        ''' </summary>
        Private Sub PerformFormNuevaPrefactura()
            Try
                ' Assigning Nothing gives the enum its default value. It is always replaced below,
                ' because the Case Else branch exits.
                Dim eTipoTransporte As eTipoTransporte = Nothing
                If ParameterList Is Nothing OrElse Not ParameterList.Count > 0 Then
                    MessageBox.Show(String.Format("No se recibió el tipo de transporte:{0}01-Autotransporte{0}02-Transp. Marítimo{0}03-Transp. Aéreo{0}04-Transp. Ferroviario", System.Environment.NewLine), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' Each transport type accepts four spellings: a number with or without a leading
                ' zero, a two-letter code, or a three-letter code. For example, "02", "2", "TM"
                ' and "MAR" all select maritime transport. Any other value shows the list of valid
                ' codes and exits without creating anything.
                Select Case ParameterList.Item(0)
                    Case "1", "01", "AT", "AUT" : eTipoTransporte = CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.Autotransporte
                    Case "2", "02", "TM", "MAR" : eTipoTransporte = CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.TrasporteMaritimo
                    Case "3", "03", "TA", "AER" : eTipoTransporte = CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.TrasporteAereo
                    Case "4", "04", "TF", "FER" : eTipoTransporte = CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.TrasporteFerroviario
                    Case Else
                        MessageBox.Show(String.Format("Tipo de transporte incorrecto, se esperaba:{0}01-Autotransporte{0}02-Transp. Marítimo{0}03-Transp. Aéreo{0}04-Transp. Ferroviario", System.Environment.NewLine), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                End Select
                ' The literal "5,1" and an empty string are passed through unchanged to the shared
                ' pre-invoice flow, together with the resolved transport type.
                CLS_PerformOption.PerformFormNuevaPrefacturaIntegrador("5,1", String.Empty, eTipoTransporte)
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformFormNuevaPrefactura: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Delegates to the shared pending-to-issue flow with no owner object, the same "5,1"
        ''' literal, an empty string and zero.
        ''' </summary>
        Private Sub PerformPendientesPorEmitir()
            Try
                CLS_PerformOption.PerformPendientesPorEmitir(Nothing, "5,1", String.Empty, 0)
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformPendientesPorEmitir: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the catalog form modally and disposes it after it closes.
        ''' </summary>
        Private Sub PerformFormDescargarCatalogos()
            Try
                Using Frm As New CatalogosForm
                    Frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformFormDescargarCatalogos: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Delegates to the shared issued-vouchers flow with no owner object and an empty string.
        ''' </summary>
        Private Sub PerformComprobantesEmitidos()
            Try
                CLS_PerformOption.PerformComprobantesEmitidos(Nothing, String.Empty)
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformComprobantesEmitidos: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the Carta Porte wizard modally.
        ''' </summary>
        Private Sub PerformFormAsistente()
            Try
                Using Frm As New CartaPorteWizardForm
                    Frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformFormAsistente: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' This and the following subset routines differ only in the subset name passed to
        ''' OpenSubset and in the name of the routine that appears in the error text.
        ''' </summary>
        Private Sub PerformSubConjuntoOperadores()
            Try
                CLS_Funciones.OpenSubset("Subset_Operadores")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoOperadores: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub PerformSubConjuntoPropietarios()
            Try
                CLS_Funciones.OpenSubset("Subset_Propietarios")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoPropietarios: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub PerformSubConjuntoArrendatarios()
            Try
                CLS_Funciones.OpenSubset("Subset_Arrendatarios")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoArrendatarios: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub PerformSubConjuntoNotificados()
            Try
                CLS_Funciones.OpenSubset("Subset_Notificados")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoNotificados: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub PerformSubConjuntoUbicaciones()
            Try
                CLS_Funciones.OpenSubset("Subset_Ubicaciones")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoUbicaciones: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' This subset name uses a different pattern from the others and is passed exactly as
        ''' written.
        ''' </summary>
        Private Sub PerformSubConjuntoClientes()
            Try
                CLS_Funciones.OpenSubset("eSubconjuntoClientes")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoClientes: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub PerformSubConjuntoSucursales()
            Try
                CLS_Funciones.OpenSubset("Subset_Sucursales")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoSucursales: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub PerformSubConjuntoProductos()
            Try
                CLS_Funciones.OpenSubset("Subset_Productos")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoProductos: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub PerformSubConjuntoMercancias()
            Try
                CLS_Funciones.OpenSubset("Subset_Mercancias")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoMercancias: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the federal road-transport subset under its own name, like the other subset
        ''' routines.
        ''' </summary>
        Private Sub PerformSubConjuntoAutotransportesFederal()
            Try
                CLS_Funciones.OpenSubset("Subset_AutotransportesFederal")
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformSubConjuntoAutotransportesFederal: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the integrator wizard form modally.
        ''' </summary>
        Private Sub PerformFormCapturas()
            Try
                Using Frm As New IntegratorWizardForm
                    Frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformFormCapturas: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        ''' <summary>
        ''' Opens the interface configuration form modally and disposes it after it closes.
        ''' </summary>
        Private Sub PerformConfigInterfase()
            Try
                Using Frm As New InterfaceConfigForm
                    Frm.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("PerformFormCapturas: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub
    End Class
End Namespace
