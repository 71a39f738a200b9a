' Event handlers and helper routines for the interface configuration form. Its buttons create or
' verify the invoice SQL tables, pick directories and open per-process configuration dialogs, and
' its checkbox handlers enable the dependent printer and mail fields. Each button handler follows
' one pattern: it exits at once when bEnableEvents is False, otherwise clears the flag and shows a
' wait cursor, and its Finally block clears the program message, restores the flag and resets the
' cursor. Process choices are dispatched by comparing a combo's SelectedIndex with enum members,
' so each combo's item order must match its enum's order. FormIsValid reads the interface type
' from InterfazConfig, which EndCurrentEdit copies from the combo, so EndCurrentEdit must run
' first for validation to see the current selection.
#Region "Imports"

Imports CartaPorteCore.BusinessLayer
Imports LORVAVEX.MINETRA
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.WinForms.eBook.Forms
Imports LORVAVEX.EVRERA.DataAccess
#End Region 'Imports

Namespace Forms
Partial Public Class InterfaceConfigForm
  Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Eventos Forma"
  Private Sub CreateDatabaseSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateDatabaseSimpleButton.Click
    ' Reentrancy guard shared by the button handlers: a click that arrives while another handler
    ' runs is dropped. The exit happens before Try, so the Finally that resets the flag does not
    ' run for the dropped click.
    If Not bEnableEvents Then
      Exit Sub
    Else
      bEnableEvents = False
    End If
    Cursor = Cursors.WaitCursor
    Try
      Dim CTRL As CTRL_SQLDatabaseConnectionXtraUserControl

      CTRL = InterfaseCtrL_SQLDatabaseConnectionXtraUserControl
      With CTRL
        ' When the connection fields are incomplete, DataIsValid returns False and the handler
        ' does nothing more, without showing a message.
        If .DataIsValid() Then
          ' A failed connection check is taken to mean the database does not exist yet. The
          ' exception is swallowed and CreateDatabase is tried with the same server, user,
          ' password and database name.
          Try
            SqlHelper.VerifyDatabaseConnection(.ServerTextEdit.Text,
                                             .UserNameTextEdit.Text,
                                             .PasswordTextEdit.Text,
                                             .DatabaseTextEdit.Text)
          Catch ex As Exception
            If CreateDatabase(.ServerTextEdit.Text,
                              .UserNameTextEdit.Text,
                              .PasswordTextEdit.Text,
                              .DatabaseTextEdit.Text) = False Then
              ' CreateDatabase has already shown its own message. Exit Sub inside the outer Try
              ' still runs its Finally, so the flag and cursor are restored.
              Exit Sub
            End If
          End Try
          Try
            Dim BAL As New CLS_DatabaseConnection
            Dim ConnectionString As String

            ConnectionString = BAL.GetConnectionString(.ConnectionInfo)
            ' Only FacturaEncabezado is probed. If it exists, the user must confirm before the
            ' table-creation step runs, and answering No leaves the database as it is.
            If CLS_SQL.TableExists("FacturaEncabezado", ConnectionString) Then
              If MessageBox.Show("La tabla de encabezado para facturas ya existe. ¿Desea borrarla y crear las tablas de nuevo?",
                                 "Pregunta",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
              End If
            End If
            CLS_InterfaseGenericSQLBAL.CreateDatabaseTables(ConnectionString)
            MessageBox.Show("Base de datos creada correctamente.",
                            "Información",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
          Catch ex As Exception
            ' Errors from building the connection string, probing the table or creating the tables
            ' land here and are shown with the server's message.
            MessageBox.Show(String.Format("No fue posible crear las tablas para la interfase Alpha. El servidor regresó el siguient error: {0}",
                                           ex.Message))
            Exit Sub
          End Try
        End If
      End With

    Catch ex As Exception
      MessageBox.Show(String.Format("CreateDatabaseSimpleButton_Click: {0}", ex.Message))
    Finally
      SetProgramMessage("")
      bEnableEvents = True
      Cursor = Cursors.Default
    End Try
  End Sub
  Private Sub ImportProcessConfigSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles ImportProcessConfigSimpleButton.Click
    If Not bEnableEvents Then
      Exit Sub
    Else
      bEnableEvents = False
    End If
    Cursor = Cursors.WaitCursor
    Try

      With Me
        ' SelectedIndex is compared directly with eImportProcess members, so the combo items must
        ' follow the enum order. An index with no matching Case, such as -1 when nothing is
        ' selected, opens nothing.
        Select Case .ImportProcessComboBoxEdit.SelectedIndex
          Case CLS_ConfiguracionInfo.eImportProcess.SAPBusinessOne
            .PerformSAPConnectionConfigForm()
          Case CLS_ConfiguracionInfo.eImportProcess.ADSIDocs
          Case CLS_ConfiguracionInfo.eImportProcess.DBISolutions
          Case CLS_ConfiguracionInfo.eImportProcess.GADSIDocs
          Case CLS_ConfiguracionInfo.eImportProcess.AdminPAQ
            .PerformAdminPaqConfigForm()
          Case CLS_ConfiguracionInfo.eImportProcess.Tactica
            .PerformTacticaConnectionConfigForm()
          Case CLS_ConfiguracionInfo.eImportProcess.Monyor
            .PerformMonyorConfigForm()
          Case CLS_ConfiguracionInfo.eImportProcess.XMLQR
            .PerformXMLQRConfigForm()
          Case CLS_ConfiguracionInfo.eImportProcess.OasisHotel
            .PerformDradaLinConfigForm()
          Case CLS_ConfiguracionInfo.eImportProcess.StoreProcedure
            .PerformStoreProcedureConfigForm()
        End Select

      End With
    Catch ex As Exception
      MessageBox.Show(String.Format("ImportProcessConfigSimpleButton_Click: {0}", ex.Message))
    Finally
      SetProgramMessage("")
      bEnableEvents = True
      Cursor = Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' One handler serves the temp, output and input directory editors. The sender identifies which
  ''' editor was clicked, and the path returned by CLS_Directory.SelectPath replaces that editor's
  ''' text.
  ''' </summary>
  Private Sub InputDirectoryButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TempDirectoryButtonEdit.ButtonClick, OutputDirectoryButtonEdit.ButtonClick, InputDirectoryButtonEdit.ButtonClick
    If Not bEnableEvents Then
      Exit Sub
    Else
      bEnableEvents = False
    End If
    Cursor = Cursors.WaitCursor
    Try
      Dim BtnEd As DevExpress.XtraEditors.ButtonEdit

      BtnEd = TryCast(sender, DevExpress.XtraEditors.ButtonEdit)
      BtnEd.Text = CLS_Directory.SelectPath()
    Catch ex As Exception
      MessageBox.Show(String.Format("InputDirectoryButtonEdit_ButtonClick: {0}", ex.Message))
    Finally
      SetProgramMessage("")
      bEnableEvents = True
      Cursor = Cursors.Default
    End Try
  End Sub

  Private Sub FeedBackProcessSimpleButton1_Click(sender As Object, e As EventArgs) Handles FeedBackProcessSimpleButton1.Click
    If Not bEnableEvents Then
      Exit Sub
    Else
      bEnableEvents = False
    End If
    Cursor = Cursors.WaitCursor
    Try

      With Me
        ' Uses the same index-to-enum dispatch as the import combo, here against eFeedBackProcess.
        ' Only the two listed values open a dialog.
        Select Case .FeedBackProcessComboBoxEdit.SelectedIndex
          Case CLS_ConfiguracionInfo.eFeedBackProcess.Facturak2Fenrero
            .PerformFacturakToFenrero_ConfigForm()
          Case CLS_ConfiguracionInfo.eFeedBackProcess.MsDynamicsGP
            .PerformMsDynamicsGPConnectionConfigForm()

        End Select

      End With
    Catch ex As Exception
      MessageBox.Show(String.Format("FeedBackProcessSimpleButton1_Click: {0}", ex.Message))
    Finally
      SetProgramMessage("")
      bEnableEvents = True
      Cursor = Cursors.Default
    End Try
  End Sub
  Private Sub AutomaticSendToPrinterFacturaCheckEdit_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AutomaticSendToPrinterFacturaCheckEdit.CheckedChanged
    ' These CheckedChanged handlers do not use the bEnableEvents guard, so the dependent fields
    ' follow every change of the check state. Any state other than Checked, including
    ' Indeterminate, disables the fields.
    If AutomaticSendToPrinterFacturaCheckEdit.CheckState = CheckState.Checked Then
      PrinterNameFacturaTextEdit.Enabled = True
      NumberOfCopiesFacturaSpinEdit.Enabled = True
    Else
      PrinterNameFacturaTextEdit.Enabled = False
      NumberOfCopiesFacturaSpinEdit.Enabled = False
    End If
  End Sub
  Private Sub AutomaticSendToPrinterNotaCheckEdit_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AutomaticSendToPrinterNotaCheckEdit.CheckedChanged
    ' The same rule applies to the Nota settings: the printer name and copy count are editable
    ' only while automatic printing is checked.
    If AutomaticSendToPrinterNotaCheckEdit.CheckState = CheckState.Checked Then
      PrinterNameNotasTextEdit.Enabled = True
      NumberOfCopiesNotasSpinEdit.Enabled = True
    Else
      PrinterNameNotasTextEdit.Enabled = False
      NumberOfCopiesNotasSpinEdit.Enabled = False
    End If
  End Sub
  Private Sub AutomaticSendToMailFacturaCheckEdit_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AutomaticSendToMailFacturaCheckEdit.CheckedChanged
    ' The default mail address is editable only while automatic mailing of facturas is checked.
    If AutomaticSendToMailFacturaCheckEdit.CheckState = CheckState.Checked Then
      DefaultMailTextEdit.Enabled = True
    Else
      DefaultMailTextEdit.Enabled = False
    End If
  End Sub

  Private Sub VerifyCFDI33SimpleButton1_Click(sender As Object, e As EventArgs) Handles VerifyCFDI33SimpleButton1.Click
    If Not bEnableEvents Then
      Exit Sub
    Else
      bEnableEvents = False
    End If
    Cursor = Cursors.WaitCursor
    Try
      Dim CTRL As CTRL_SQLDatabaseConnectionXtraUserControl

      CTRL = InterfaseCtrL_SQLDatabaseConnectionXtraUserControl
      With CTRL
        If .DataIsValid() Then
          ' Unlike the create handler, this connection check is not caught locally. A failure goes
          ' to the outer Catch, which reports it, and no database is created.
          SqlHelper.VerifyDatabaseConnection(.ServerTextEdit.Text,
                      .UserNameTextEdit.Text,
                      .PasswordTextEdit.Text,
                      .DatabaseTextEdit.Text)
          Try
            Dim BAL As New CLS_DatabaseConnection
            Dim ConnectionString As String

            ConnectionString = BAL.GetConnectionString(.ConnectionInfo)
            ' Both tables must exist before the structure change is offered. If either one is
            ' missing, the user is told to create them first.
            If CLS_SQL.TableExists("FacturaEncabezado", ConnectionString) AndAlso
               CLS_SQL.TableExists("FacturaDetalle", ConnectionString) Then
              If MessageBox.Show("Se modificará la estructura de las tablas FacturaEncabezado y FacturaDetalle ¿Desea continuar?",
                                 "Pregunta",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The completion message appears only when VerifyDatabaseTables33 returns True; a
                ' False result ends here without a message.
                If CLS_InterfaseGenericSQLBAL.VerifyDatabaseTables33(ConnectionString) Then
                  MessageBox.Show("Proceso Terminado", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
              End If
            Else
              MessageBox.Show("No existe alguna de las tablas, favor de crearlas", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
              Exit Sub
            End If
          Catch ex As Exception
            MessageBox.Show(String.Format("No fue posible verificar las tablas para la interfase Alpha. El servidor regresó el siguient error: {0}",
                            ex.Message))
            Exit Sub
          End Try
        End If
      End With

    Catch ex As Exception
      MessageBox.Show(String.Format("VerifyCFDI33SimpleButton1_Click: {0}", ex.Message))
    Finally
      SetProgramMessage("")
      bEnableEvents = True
      Cursor = Cursors.Default
    End Try
  End Sub

#End Region 'Eventos Forma

#Region "Metodos Generados"
  ''' <summary>
  ''' Commits the pending edits of each bound control to its data source through that control's
  ''' BindingManagerBase, then copies the four combo selections into InterfazConfig.
  ''' DataBindings(name) looks up the binding by property name, so each listed control needs a
  ''' binding on that property. An exception on any line skips the remaining lines, including the
  ''' combo copy, and only shows a message.
  ''' </summary>
  Private Sub EndCurrentEdit()
    Try
      Me.SucursalPrefixTextEdit.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
      Me.AutoStartCheckEdit.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
      Me.AutomaticSendToMailFacturaCheckEdit.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
      Me.DefaultMailTextEdit.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
      Me.AutomaticSendToPrinterFacturaCheckEdit.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
      Me.PrinterNameFacturaTextEdit.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
      Me.NumberOfCopiesFacturaSpinEdit.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
      Me.AutomaticSendToPrinterNotaCheckEdit.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
      Me.PrinterNameNotasTextEdit.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
      Me.NumberOfCopiesNotasSpinEdit.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
      Me.InputDirectoryButtonEdit.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
      Me.OutputDirectoryButtonEdit.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
      Me.TempDirectoryButtonEdit.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
      Me.AutomaticSendToPrinterPagosCheckEdit.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
      Me.AutomaticSendToMailPagosCheckEdit.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()

      ' The configuration stores combo positions rather than texts; ComboBoxEdit1 supplies the
      ' encoding.
      Me.InterfazConfig.InterfaseType = Me.InterfaseTypeComboBoxEdit.SelectedIndex
      Me.InterfazConfig.ImportProcess = Me.ImportProcessComboBoxEdit.SelectedIndex
      Me.InterfazConfig.FeedBackProcess = Me.FeedBackProcessComboBoxEdit.SelectedIndex
      Me.InterfazConfig.Encoding = Me.ComboBoxEdit1.SelectedIndex
    Catch ex As Exception
      MessageBox.Show(String.Format("EndCurrentEdit: {0}", ex.Message))
    End Try
  End Sub

  ''' <summary>
  ''' Checks the required fields in a fixed order and stops at the first gap, showing a message and
  ''' focusing the editor where one is named. Example: with InterfaseType set to eWebServices and
  ''' the branch prefix, temp directory and encoding filled in, no type-specific check applies and
  ''' the result is True. On an exception, the Catch shows it and the function falls through to
  ''' return False.
  ''' </summary>
  Private Function FormIsValid() As Boolean
    Try

      If String.IsNullOrEmpty(Me.SucursalPrefixTextEdit.Text) Then
        MessageBox.Show("Debe indicar la clave de la sucursal a utilizar.")
        Me.SucursalPrefixTextEdit.Focus()
        Return False
      End If

      If String.IsNullOrEmpty(Me.TempDirectoryButtonEdit.Text) Then
        MessageBox.Show("Debe indicar el directorio temporal para la interfaz con archivos.")
        Me.TempDirectoryButtonEdit.Focus()
        Return False
      End If
      ' The type-specific checks read InterfazConfig.InterfaseType, not the combo, so they see the
      ' value last copied by EndCurrentEdit.
      If Me.InterfazConfig.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.WithFiles Then
        If String.IsNullOrEmpty(Me.InputDirectoryButtonEdit.Text) Then
          MessageBox.Show("Debe indicar el directorio de entrada para la interfaz con archivos.")
          Me.InputDirectoryButtonEdit.Focus()
          Return False
        End If

        If String.IsNullOrEmpty(Me.OutputDirectoryButtonEdit.Text) Then
          MessageBox.Show("Debe indicar el directorio de salida para la interfaz con archivos.")
          Me.OutputDirectoryButtonEdit.Focus()
          Return False
        End If
      ElseIf Me.InterfazConfig.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.SQLGeneric Or
             Me.InterfazConfig.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.SQLGenericv1_0 Or
             Me.InterfazConfig.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.SQLGenericv2_0Ver3_2 Then
        ' All three SQL generic variants depend on the shared SQL connection control being
        ' complete.
        If Not Me.InterfaseCtrL_SQLDatabaseConnectionXtraUserControl.DataIsValid() Then
          MessageBox.Show("Debe completar los datos de la configuración de la interfase Generica con SQL.")
          Return False
        End If
      ElseIf Me.InterfazConfig.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.eWebServices Then
      Else
        ' Reached for any type outside the listed members, such as -1 when no interface type has
        ' been chosen. eWebServices needs no extra fields and passes on to the encoding check.
        MessageBox.Show("Debe elegir el tipo de interfaz a utilizar.")
        Me.InterfaseTypeComboBoxEdit.Focus()
        Return False
      End If

      ' The encoding is checked by its text rather than its index, and only after the
      ' interface-type checks.
      If String.IsNullOrEmpty(Me.ComboBoxEdit1.Text) Then
        MessageBox.Show("Debe indicar el tipo de codificación a utilizar.")
        Me.ComboBoxEdit1.Focus()
        Return False
      End If

      Return True
    Catch ex As Exception
      MessageBox.Show(String.Format("FormIsValid: {0}", ex.Message))
    End Try
  End Function

  ''' <summary>
  ''' Makes every tab page visible but leaves only ConfiguracionesXtraTabPage enabled, disabling
  ''' every other page.
  ''' </summary>
  Private Sub InitTabPagesControls()
    Dim TP As DevExpress.XtraTab.XtraTabPage

    Try
      For Each TP In Me.GeneralXtraTabControl.TabPages
        TP.Show()
        If TP IsNot ConfiguracionesXtraTabPage Then
          TP.PageEnabled = False
        End If
      Next
    Catch ex As Exception
      MessageBox.Show(String.Format("InitTabPagesControls: {0}", ex.Message))
    End Try
  End Sub
#End Region 'Metodos Generados

#Region "Metodos Utilizados"

  ''' <summary>
  '''   Crea una nueva base de datos si no existe en el servidor especificado.
  ''' </summary>
  ''' 
  ''' <param name="Server">
  '''   Servidor en donde se instalará o se encuentra instalada la base de datos.
  ''' </param>
  ''' <param name="UserName">
  '''   Usuario utilizado para la conexión al servidor.
  ''' </param>
  ''' <param name="Password">
  '''   Clave del usuario utilizada para la conexión al servidor.
  ''' </param>
  ''' <param name="Database">
  '''   Nombre de la base de datos a crear.
  ''' </param>
  ''' 
  ''' <returns>Regresa <b>True</b> si es posible crear o utilizar la base de datos.</returns>
  Private Function CreateDatabase(ByVal Server As String,
                                  ByVal UserName As String,
                                  ByVal Password As String,
                                  ByVal Database As String) As Boolean

    ' Returns True only when CLS_SQL.CreateDatabase completes without throwing. On failure it
    ' shows a permissions message, and Exit Try leaves the function without a Return, so the
    ' Boolean default False comes back, which the create handler uses to stop.
    Try
      CLS_SQL.CreateDatabase(Server, UserName, Password, Database)

      Return True
    Catch ex As Exception
      MessageBox.Show("No fue posible crear la base de datos. Verifique los permisos otorgados al usuarios especificado.")
      Exit Try
    End Try
  End Function

  ''' <summary>
  ''' Loads the stored connection for program SAPB1, section ImportInvoices, into the shared
  ''' ImportProcessConn field. When none is stored, a new info object is built with those keys and
  ''' CompactEdition as the database type, so the dialog always receives an object to edit.
  ''' </summary>
  Private Sub PerformSAPConnectionConfigForm()
    Try

      Dim DAL As New CLS_DatabaseConnection

      Me.ImportProcessConn = DAL.GetEntityObject("SAPB1", "ImportInvoices")
      If Me.ImportProcessConn Is Nothing Then
        Me.ImportProcessConn = New CLS_DatabaseConnectionInfo
        With Me.ImportProcessConn
          .ProgramName = "SAPB1"
          .ProgramSectionName = "ImportInvoices"
          .DatabaseType = CLS_DatabaseConnectionInfo.eDatabaseType.CompactEdition
        End With
      End If

      ' The dialog edits the object held in ImportProcessConn with its general-info group hidden;
      ' Using disposes the form after ShowDialog returns.
      Using frm As New DatabaseConnectionForm
        With frm
          .ConnectionInfo = Me.ImportProcessConn
          .ShowGeneralInfoGroup = False
          .ShowDialog()
        End With
      End Using
    Catch ex As Exception
      MessageBox.Show(String.Format("PerformSAPConnectionConfigForm: {0}", ex.Message))
    End Try
  End Sub

  ''' <summary>
  ''' Follows the same flow as the SAP routine with program name Tactica. Both routines overwrite
  ''' ImportProcessConn, so it holds whichever process was configured last.
  ''' </summary>
  Private Sub PerformTacticaConnectionConfigForm()
    Try

      Dim DAL As New CLS_DatabaseConnection

      Me.ImportProcessConn = DAL.GetEntityObject("Tactica", "ImportInvoices")
      If Me.ImportProcessConn Is Nothing Then
        Me.ImportProcessConn = New CLS_DatabaseConnectionInfo
        With Me.ImportProcessConn
          .ProgramName = "Tactica"
          .ProgramSectionName = "ImportInvoices"
          .DatabaseType = CLS_DatabaseConnectionInfo.eDatabaseType.CompactEdition
        End With
      End If

      Using frm As New DatabaseConnectionForm
        With frm
          .ConnectionInfo = Me.ImportProcessConn
          .ShowGeneralInfoGroup = False
          .ShowDialog()
        End With
      End Using
    Catch ex As Exception
      MessageBox.Show(String.Format("PerformTacticaConnectionConfigForm: {0}", ex.Message))
    End Try
  End Sub

  Private Sub PerformXMLQRConfigForm()
    Try
      Dim BAL As New CLS_XMLQRBAL
      Dim BO As New CLS_Book
      Dim IsOKStructure As Boolean

      ' The structure check's result is read from IsOKStructure. A False result becomes an
      ' exception, so the Catch below shows it prefixed with the routine name and no dialog opens.
      BO.VerifyBookStruct(CLS_XMLQRBAL.GetBookStructure(AssemblyName.GetAssemblyName), IsOKStructure)
      If Not IsOKStructure Then Throw New Exception("No fue posible verificar la estructura del libro de configuración.")

      Using frm As New DocumentConfigForm
        With frm
          ' The book is looked up by the name XMLQRCfg, and the dialog is limited to the single
          ' document whose number CLS_XMLQRBAL supplies.
          .BookId = BO.GetId("XMLQRCfg")
          .DocumentNumber = BAL.GetDocumentId
          .OnlyOneDocument = True
          .WindowState = FormWindowState.Normal
          .ShowDialog()
        End With
      End Using

    Catch ex As Exception
      MessageBox.Show(String.Format("PerformXMLQRConfigForm: {0}", ex.Message))
    End Try
  End Sub

  Private Sub PerformMonyorConfigForm()
    Try
      Dim BAL As New CLS_InterfaseMonyorBAL
      Dim BO As New CLS_Book
      Dim IsOKStructure As Boolean

      BO.VerifyBookStruct(CLS_InterfaseMonyorBAL.GetBookStructure(AssemblyName.GetAssemblyName), IsOKStructure)
      If Not IsOKStructure Then Throw New Exception("No fue posible verificar la estructura del libro de configuración.")

      ' Unlike the XMLQR and AdminPaq routines, no document number or single-document limit is set
      ' here; only the book id and window state are passed.
      Using frm As New DocumentConfigForm
        With frm
          .BookId = BO.GetId("InterfaseMonyorCfg")
          .WindowState = FormWindowState.Normal
          .ShowDialog()
        End With
      End Using

    Catch ex As Exception
      MessageBox.Show(String.Format("PerformMonyorConfigForm: {0}", ex.Message))
    End Try
  End Sub

  Private Sub PerformAdminPaqConfigForm()
    Try
      Dim BAL As New CLS_InterfazAdminPaqBAL
      Dim BO As New CLS_Book
      Dim IsOKStructure As Boolean

      ' Uses the same verify-then-open sequence as the XMLQR routine, with the AdminPaqDBFCfg book
      ' and the document number from CLS_InterfazAdminPaqBAL.
      BO.VerifyBookStruct(CLS_InterfazAdminPaqBAL.GetBookStructure(AssemblyName.GetAssemblyName), IsOKStructure)
      If Not IsOKStructure Then Throw New Exception("No fue posible verificar la estructura del libro de configuración.")
      Using frm As New DocumentConfigForm
        With frm
          .BookId = BO.GetId("AdminPaqDBFCfg")
          .DocumentNumber = BAL.GetDocumentId
          .OnlyOneDocument = True
          .WindowState = FormWindowState.Normal
          .ShowDialog()
        End With
      End Using

    Catch ex As Exception
      MessageBox.Show(String.Format("PerformAdminPaqConfigForm: {0}", ex.Message))
    End Try
  End Sub

#End Region 'Metodos Utilizados
End Class
End Namespace
