' Shows an interface configuration record for editing and saves it, together with a database
' connection record. On the first activation, the Activated handler loads or creates the
' configuration object. It then binds the editors to that object, fills the combo boxes from enum
' names, and hands a connection object to the SQL connection user control. The Save and Validate
' handlers later work on those same objects, so they depend on that first activation having run.
' All three handlers share the bEnableEvents flag, which stops a handler from starting while
' another is still running, and they restore the flag and the cursor in Finally.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports DevExpress.XtraEditors.Mask

Namespace Forms
Partial Public Class InterfaceConfigForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Activated fires every time the form regains focus, so bStart limits the setup to the first
    ''' activation. Running it again would add a second binding to the same control property, which
    ''' WinForms rejects with an exception.
    ''' </summary>
    Private Sub InterfaceConfigForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                Me.FormNameBarStaticItem.Caption = Me.Name
                Try
                    Me.GeneralXtraTabControl.SelectedTabPage = ConfiguracionesXtraTabPage
                    Dim bConfiguracionBAL As New CartaPorteCore.BusinessLayer.CLS_ConfiguracionBAL
                    Me.InterfazConfig = bConfiguracionBAL.LoadConfiguracionInterfase
                    ' When nothing is stored, a new default object is used, so the bindings below
                    ' always have a target and Save has something to write.
                    If Me.InterfazConfig Is Nothing Then Me.InterfazConfig = New CartaPorteCore.EntityObjects.CLS_ConfiguracionInfo
                    ' Each binding copies the property value into the control now and pushes user
                    ' edits back into InterfazConfig. That is how Save obtains the edited values
                    ' without reading the controls itself.
                    Me.SucursalPrefixTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InterfazConfig, "SucursalPrefix"))
                    Me.AutoStartCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutoStart"))
                    Me.AutomaticSendToMailFacturaCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutomaticSendToMailFactura"))
                    Me.AutomaticSendToMailNotaCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutomaticSendToMailNota"))
                    Me.DefaultMailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InterfazConfig, "DefaultMail"))
                    Me.AutomaticSendToPrinterFacturaCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutomaticSendToPrinterFactura"))
                    Me.PrinterNameFacturaTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InterfazConfig, "PrinterNameFacturas"))
                    ' Spin editors bind through EditValue rather than Text, so the number goes to
                    ' the property as a value instead of as a string.
                    Me.NumberOfCopiesFacturaSpinEdit.DataBindings.Add(New Binding("EditValue", Me.InterfazConfig, "NumberOfCopiesFactura"))
                    Me.AttempsSpinEdit.DataBindings.Add(New Binding("EditValue", Me.InterfazConfig, "Attemps"))
                    Me.AutomaticSendToPrinterNotaCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutomaticSendToPrinterNota"))
                    Me.PrinterNameNotasTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InterfazConfig, "PrinterNameNotas"))
                    Me.NumberOfCopiesNotasSpinEdit.DataBindings.Add(New Binding("EditValue", Me.InterfazConfig, "NumberOfCopiesNotas"))
                    Me.InputDirectoryButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InterfazConfig, "InputDirectory"))
                    Me.OutputDirectoryButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InterfazConfig, "OutputDirectory"))
                    Me.TempDirectoryButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InterfazConfig, "TempDirectory"))
                    Me.AutoSaveClientsCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutoSaveClients"))
                    Me.AutoSaveProductsCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutoSaveProducts"))
                    Me.AutoPrintPreInvoiceCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutoPrintPreInvoice"))
                    Me.AutomaticSendToPrinterPagosCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutomaticSendToPrinterPagos"))
                    Me.AutomaticSendToMailPagosCheckEdit.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "AutomaticSendToMailPagos"))

                    Me.CheckEditPrepago.DataBindings.Add(New Binding("Checked", Me.InterfazConfig, "SavePrePago"))


                    ' These mail and printer detail editors start disabled whatever their bound
                    ' checkboxes hold, but they still show the loaded values.
                    Me.DefaultMailTextEdit.Enabled = False

                    Me.PrinterNameFacturaTextEdit.Enabled = False
                    Me.NumberOfCopiesFacturaSpinEdit.Enabled = False

                    Me.PrinterNameNotasTextEdit.Enabled = False
                    Me.NumberOfCopiesNotasSpinEdit.Enabled = False
                    ' Enum.GetNames returns the names ordered by their underlying values, and the
                    ' items are added in that order. A combo index therefore matches an enum value
                    ' only when the values run 0, 1, 2 and so on without gaps.
                    Dim bNames As String() = System.Enum.GetNames(GetType(LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eInterfaseType))
                    For Each Item As String In bNames
                        Me.InterfaseTypeComboBoxEdit.Properties.Items.Add(Item)
                    Next
                    bNames = System.Enum.GetNames(GetType(LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eImportProcess))
                    For Each Item As String In bNames
                        Me.ImportProcessComboBoxEdit.Properties.Items.Add(Item)
                    Next
                    bNames = System.Enum.GetNames(GetType(LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eFeedBackProcess))
                    For Each Item As String In bNames
                        Me.FeedBackProcessComboBoxEdit.Properties.Items.Add(Item)
                    Next
                    bNames = System.Enum.GetNames(GetType(LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eEncodingType))
                    For Each Item As String In bNames
                        Me.ComboBoxEdit1.Properties.Items.Add(Item)
                    Next
                    ' The stored enum value is used directly as the list position. For example, a
                    ' stored InterfaseType of 2 selects the third name added above. These four
                    ' combos are set by hand, not through a binding.
                    Me.InterfaseTypeComboBoxEdit.SelectedIndex = Me.InterfazConfig.InterfaseType
                    Me.ImportProcessComboBoxEdit.SelectedIndex = Me.InterfazConfig.ImportProcess
                    Me.FeedBackProcessComboBoxEdit.SelectedIndex = Me.InterfazConfig.FeedBackProcess
                    Me.ComboBoxEdit1.SelectedIndex = Me.InterfazConfig.Encoding
                    Dim bDatabaseConnection As New CLS_DatabaseConnection
                    ' The connection record is looked up by program name and section name.
                    Me.GenericSQLConn = bDatabaseConnection.GetEntityObject("InterfaseAlpha", "ProcessFacturas")
                    ' When no record exists yet, a new one is stamped with the same two keys, so a
                    ' later save through the user control files it under the name that this lookup
                    ' uses.
                    If Me.GenericSQLConn Is Nothing Then
                        Me.GenericSQLConn = New CLS_DatabaseConnectionInfo
                        Me.GenericSQLConn.ProgramName = "InterfaseAlpha"
                        Me.GenericSQLConn.ProgramSectionName = "ProcessFacturas"
                    End If
                    ' From here on, the user control edits this object, and its Save and
                    ' ValidateDatabaseConnection calls act on what it holds.
                    Me.InterfaseCtrL_SQLDatabaseConnectionXtraUserControl.ConnectionInfo = Me.GenericSQLConn

                Catch ex As System.Exception
                    ' On failure, the message is shown and the form stays open, possibly with only
                    ' some of the bindings added.
                    MessageBox.Show(String.Format("xFEC640010_Activated: {0}", ex.Message))
                Finally
                    MyBase.SetProgramMessage("")
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The database connection is saved first, then the configuration. The form closes only after
    ''' both succeed. An exception from either step is shown and leaves the form open.
    ''' </summary>
    Private Sub SaveBarLargeButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveBarLargeButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' This runs before validation and before any property is read, so the values
                ' checked and saved are the ones currently in the editors.
                Me.EndCurrentEdit()
                ' When the form is not valid, nothing is saved, and this handler shows no message
                ' and leaves the form open.
                If Me.FormIsValid Then
                    ' The connection record is written only for the three generic SQL interface
                    ' types. For any other type, the stored connection is left as it was.
                    If (InterfazConfig.InterfaseType = LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eInterfaseType.SQLGeneric) _
                       OrElse (InterfazConfig.InterfaseType = LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eInterfaseType.SQLGenericv1_0) _
                       OrElse (InterfazConfig.InterfaseType = LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eInterfaseType.SQLGenericv2_0Ver3_2) Then
                        '--ahora salvamos lo correspondiente a la Interfase
                        Me.InterfaseCtrL_SQLDatabaseConnectionXtraUserControl.Save()
                    End If
                    Dim bConfiguracionBAL As New CartaPorteCore.BusinessLayer.CLS_ConfiguracionBAL
                    ' If the connection save above throws, this line is skipped, so the
                    ' configuration is never written while its connection save has failed.
                    bConfiguracionBAL.Save(Me.InterfazConfig)
                    MessageBox.Show("Configuración guardada correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Setting DialogResult to OK lets a caller that opened the form as a dialog
                    ' know that the save completed.
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Catch ex As System.Exception
                MessageBox.Show(String.Format("SaveBarLargeButtonItem_ItemClick: {0}", ex.Message))
            Finally
                MyBase.SetProgramMessage("")
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Tests whatever connection settings the user control currently holds, without saving them,
    ''' and reports the result in a message box.
    ''' </summary>
    Private Sub ValidateDatabaseSimpleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValidateDatabaseSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' A False result and an exception are reported differently. False means the
                ' connection attempt failed, while an exception is caught below and shown with its
                ' own message.
                If Me.InterfaseCtrL_SQLDatabaseConnectionXtraUserControl.ValidateDatabaseConnection Then
                    MessageBox.Show("Conexion validada correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No fue posible realizar la conexión con la base de datos especificada.")
                End If
            Catch ex As System.Exception
                MessageBox.Show(String.Format("ValidateDatabaseSimpleButton_Click: {0}", ex.Message))
            Finally
                ' These reset steps run on success and on error alike, so the form never stays
                ' locked with events disabled or the wait cursor showing.
                MyBase.SetProgramMessage("")
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

End Class
End Namespace
