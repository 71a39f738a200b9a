' Runs a DevExpress wizard through these steps: company data, certificates, general configuration,
' series, captures, folio control and catalog download. When a page is selected, its embedded
' control loads its data. PageValidating handlers check moving forward, and two PageCommit
' handlers save data. A custom "Crear" button appears only on the captures page and starts
' creation of the selected integrators. The creation control's OnFinish event unlocks navigation
' again through HideButtons. The DescargarCat flag ties the download button to the catalog page's
' validation, so the download prompts are skipped once a download has been started.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraWizard

Namespace Forms
Public Class CartaPorteWizardForm

    ''' <summary>
    ''' Set to True only by the download button's click handler. Once it is True, forward validation
    ''' of the catalog page exits before asking any questions.
    ''' </summary>
    Private DescargarCat As Boolean = False
    ''' <summary>
    ''' Selection taken from the captures control when "Crear" is clicked, then passed to the
    ''' creation control together with Series.
    ''' </summary>
    Private Integradores As List(Of String)
    Private Series As DataTable
    ''' <summary>
    ''' Created lazily on the first CustomizeCommandButtons event. It is shared by that handler,
    ''' HideButtons and the click handler, so HideButtons needs the button to exist before it is
    ''' called.
    ''' </summary>
    Private CrearIntegradorWizardButton As WizardButton

    ''' <summary>
    ''' Shows the form's Name in the ribbon caption. Any error is reported in a message box and not
    ''' rethrown.
    ''' </summary>
    Private Sub CartaPorteWizardForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Asignación del nombre del formulario en la barra de titulo del ribbon
            FormNameBarStaticItem.Caption = Me.Name
        Catch ex As Exception
            MessageBox.Show(String.Format("CartaPorteWizardForm_Load: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the page's Name string, with no Case Else, so a renamed page simply stops
    ''' loading. Series and folios initialize only while their grid has no DataSource, so revisiting
    ''' those pages keeps earlier edits. The other pages reload on every visit, and the catalog page
    ''' rebuilds and rebinds its process table each time.
    ''' </summary>
    Private Sub WizardControl1_SelectedPageChanged(sender As Object, e As WizardPageChangedEventArgs) Handles WizardControl1.SelectedPageChanged
        Select Case CType(e.Page, BaseWizardPage).Name
            Case "WizardPageDatosEmpresa"
                CtrL_DatosEmpresa1.loadData()
            Case "WizardPageCertificados"
                CTRL_Certificados.InitData()
                CTRL_Certificados.GridView1.ShowFindPanel()
            Case "WizardPageConfiguracionG"
                CTRL_ConfiguracionGeneral.LoadData()
            Case "WizardPageSeriesFolios"
                If CTRL_Series.GridControl1.DataSource Is Nothing Then
                    CTRL_Series.InitData()
                End If
            Case "WizardPageCapturas"
                CTRL_SeleccionarIntegradores1.InitData()
            Case "WizardPageControlFolios"
                If CTRL_Folios.GridControl1.DataSource Is Nothing Then CTRL_Folios.InitData()
            Case "WizardPageDescargarCat"
                CtrL_ImportacionCatalogo1.ProcessTableEstructure()
                CtrL_ImportacionCatalogo1.ProcessGridControl.DataSource = CtrL_ImportacionCatalogo1.ProcessTable
        End Select
    End Sub

    ''' <summary>
    ''' Only a valid form sets e.Valid to True. Otherwise e.Valid keeps the value it arrived with,
    ''' and moving backward is never checked.
    ''' </summary>
    Private Sub WizardPageDatosEmpresa_PageValidating(sender As Object, e As WizardPageValidatingEventArgs) Handles WizardPageDatosEmpresa.PageValidating
        Try
            Select Case e.Direction
                Case Direction.Forward
                    If CtrL_DatosEmpresa1.FormIsValid Then
                        e.Valid = True
                    End If
            End Select
        Catch ex As Exception
            e.Valid = False
            e.ErrorText = ex.Message
            e.ErrorIconType = MessageBoxIcon.Information
        End Try
    End Sub

    ''' <summary>
    ''' If the certificate check throws, the same text is shown in a message box, but e.Valid is not
    ''' set to False here.
    ''' </summary>
    Private Sub WizardPageCertificados_PageValidating(sender As Object, e As WizardPageValidatingEventArgs) Handles WizardPageCertificados.PageValidating
        Try
            Select Case e.Direction
                Case Direction.Forward
                    If Not Me.CTRL_Certificados.ValidarCertificadoActivo Then
                        e.Valid = False
                        e.ErrorText = "No existen CERTIFICADOS disponibles para generar CFD. Favor de revisar sus certificados."
                        e.ErrorIconType = MessageBoxIcon.Information
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show("No existen CERTIFICADOS disponibles para generar CFD. Favor de revisar sus certificados.", "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Message is declared outside the Try so the Catch can display it. The régimen is checked
    ''' before the CFDI version, so only the first problem is reported. For example, an empty
    ''' régimen together with SelectedIndex -1 yields only "Agregue el Régimen Fiscal.".
    ''' </summary>
    Private Sub WizardPageConfiguracionG_PageValidating(sender As Object, e As WizardPageValidatingEventArgs) Handles WizardPageConfiguracionG.PageValidating
        Dim Message As String = String.Empty
        Try
            Select Case e.Direction
                Case Direction.Forward
                    If String.IsNullOrWhiteSpace(CTRL_ConfiguracionGeneral.RegimenFiscalButtonEdit.Text) Then
                        Message = "Agregue el Régimen Fiscal."
                    ElseIf CTRL_ConfiguracionGeneral.VersionCFDIComboBoxEdit.SelectedIndex < 0 Then
                        Message = "No ha seleccionado la versión de CFDI a utilizar."
                    End If
                    If Not (String.IsNullOrWhiteSpace(Message)) Then
                        e.Valid = False
                        e.ErrorText = Message
                        e.ErrorIconType = MessageBoxIcon.Information
                    End If
            End Select

        Catch ex As Exception
            MessageBox.Show(Message, "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks moving forward when ValidarSeriesFolios returns False.
    ''' </summary>
    Private Sub WizardPageSeriesFolios_PageValidating(sender As Object, e As WizardPageValidatingEventArgs) Handles WizardPageSeriesFolios.PageValidating
        Try
            Select Case e.Direction
                Case Direction.Forward
                    If Not CTRL_Series.ValidarSeriesFolios Then
                        e.Valid = False
                        e.ErrorText = "Debe existir por lo menos una serie de tipo Facturas o Traslados."
                        e.ErrorIconType = MessageBoxIcon.Information
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(String.Format("WizardPageSeriesFolios_PageValidating: {0}", ex.Message), "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Asks only when the folio grid has zero rows: Yes lets the wizard advance and No keeps it on
    ''' the page. When the grid has rows, e.Valid is left as it came.
    ''' </summary>
    Private Sub WizardPageControlFolios_PageValidating(sender As Object, e As WizardPageValidatingEventArgs) Handles WizardPageControlFolios.PageValidating
        Try
            Select Case e.Direction
                Case Direction.Forward
                    If CTRL_Folios.GridView1.RowCount <= 0 Then
                        If MessageBox.Show("Sin folios no podrá emitir facturas, ¿desea continuar?", "Pregunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            e.Valid = True
                        Else
                            e.Valid = False
                        End If
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(String.Format("WizardPageControlFolios_PageValidating: {0}", ex.Message), "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Three outcomes when no download has started. Answering Yes to the first question advances
    ''' without catalogs. Answering No and then Yes clicks the download button, which sets
    ''' DescargarCat, and stays on the page. Answering No twice advances anyway. After a download
    ''' has started, the next forward attempt exits at the flag check.
    ''' </summary>
    Private Sub WizardPageDescargarCat_PageValidating(sender As Object, e As WizardPageValidatingEventArgs) Handles WizardPageDescargarCat.PageValidating
        Try
            Select Case e.Direction
                Case Direction.Forward
                    If DescargarCat = True Then Exit Sub
                    If MessageBox.Show("Es necesario descargar los catálogos para el funcionamiento correcto del sistema, ¿desea continuar sin descargar los catálogos?", "Pregunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        e.Valid = True
                    ElseIf MessageBox.Show("¿desea descargar los catálogos?", "Pregunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        SimpleButtonDescargarCat.PerformClick()
                        e.Valid = False
                    Else
                        e.Valid = True
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(String.Format("WizardPageDescargarCat_PageValidating: {0}", ex.Message), "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after validation has passed. A failed save is only shown to the user and does not stop
    ''' the wizard from moving on.
    ''' </summary>
    Private Sub WizardPageConfiguracionG_PageCommit(sender As Object, e As EventArgs) Handles WizardPageConfiguracionG.PageCommit
        Try
            CTRL_ConfiguracionGeneral.Guardar()
        Catch ex As Exception
            MessageBox.Show(String.Format("WizardPageConfiguracionG_PageCommit: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The flag is set before DescargarCatalogos runs, so it stays True even if the download
    ''' throws.
    ''' </summary>
    Private Sub SimpleButtonDescargarCat_Click(sender As Object, e As EventArgs) Handles SimpleButtonDescargarCat.Click
        Try
            DescargarCat = True
            CtrL_ImportacionCatalogo1.DescargarCatalogos()
        Catch ex As Exception
            MessageBox.Show(String.Format("SimpleButtonDescargarCat_Click: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the company data when its page is committed. Errors are shown, not rethrown.
    ''' </summary>
    Private Sub WizardPageDatosEmpresa_PageCommit(sender As Object, e As EventArgs) Handles WizardPageDatosEmpresa.PageCommit
        Try
            CtrL_DatosEmpresa1.Save()
        Catch ex As Exception
            MessageBox.Show(String.Format("WizardPageDatosEmpresa_PageCommit: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' This event fires for every page shown, so the Is Nothing check keeps the button and its
    ''' Click handler from being added more than once.
    ''' </summary>
    Private Sub WizardControl1_CustomizeCommandButtons(ByVal sender As Object, ByVal e As CustomizeCommandButtonsEventArgs) Handles WizardControl1.CustomizeCommandButtons
        If CrearIntegradorWizardButton Is Nothing Then
            CrearIntegradorWizardButton = New WizardButton(WizardControl1)
            CrearIntegradorWizardButton.SetText("Crear")
            CrearIntegradorWizardButton.TabIndex = 2
            AddHandler CrearIntegradorWizardButton.Click, AddressOf CrearIntegradorWizardButton_Click
        End If

        ' On the captures page the button is placed at x = 10, level with the Back button; on
        ' every other page it is hidden.
        If CType(e.Page, BaseWizardPage).Name = "WizardPageCapturas" Then
            CrearIntegradorWizardButton.Location = New Point(10, e.PrevButton.Location.Y)
            CrearIntegradorWizardButton.Visible = True
        Else
            CrearIntegradorWizardButton.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Forwards the Boolean from the creation control to HideButtons, so True unlocks the wizard
    ''' and relabels the button.
    ''' </summary>
    Private Sub CtrL_CrearIntegradores_OnFinish(sender As Object, e As Boolean) Handles CtrL_CrearIntegradores1.OnFinish
        HideButtons(e)
    End Sub

    ''' <summary>
    ''' False locks Next, Back, Cancel and the custom button on the current page. True unlocks them
    ''' and relabels the button "Ocultar", which makes its next click restore the capture layout.
    ''' False leaves the label unchanged.
    ''' </summary>
    Public Sub HideButtons(Value As Boolean)
        WizardControl1.SelectedPage.AllowNext = Value
        WizardControl1.SelectedPage.AllowBack = Value
        WizardControl1.SelectedPage.AllowCancel = Value
        CrearIntegradorWizardButton.Enabled = Value
        If Value Then CrearIntegradorWizardButton.SetText("Ocultar")
    End Sub

    ''' <summary>
    ''' Acts as a toggle keyed on the button text. "Crear" starts creation, and any other text, in
    ''' practice "Ocultar", swaps the layout back and restores "Crear".
    ''' </summary>
    Private Sub CrearIntegradorWizardButton_Click(sender As Object, e As EventArgs)
        Try
            If CrearIntegradorWizardButton.Text.Equals("Crear") Then
                Integradores = CTRL_SeleccionarIntegradores1.GetIntegrators
                ' A Nothing or empty selection only shows a notice, and navigation stays unlocked.
                If Integradores IsNot Nothing AndAlso Integradores.Count > 0 Then
                    Series = CTRL_SeleccionarIntegradores1.getSeries
                    HideButtons(False)
                    ' Replaces the capture-series area with the progress area while creation runs.
                    CapturaSerieLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    ProgresoLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' The process table is structured and bound to the grid before
                    ' CrearIntegradores is called with the same series and integrators.
                    CtrL_CrearIntegradores1.ProcessTableEstructure(Integradores, Series)
                    CtrL_CrearIntegradores1.ProcessGridControl.DataSource = CtrL_CrearIntegradores1.ProcessTable
                    CtrL_CrearIntegradores1.CrearIntegradores(Series, Integradores)
                Else
                    MessageBox.Show("Seleccione las capturas que desea crear", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                CrearIntegradorWizardButton.SetText("Crear")
                CapturaSerieLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ProgresoLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            ' Unlocks navigation after a failure. This also relabels the button "Ocultar", so the
            ' next click returns to the capture layout.
            HideButtons(True)
            MessageBox.Show(String.Format("CrearIntegradorWizardButton_Click: {0}", ex.Message))
        End Try
    End Sub

End Class
End Namespace
