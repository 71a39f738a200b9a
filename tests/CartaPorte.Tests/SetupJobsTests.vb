Imports System.Reflection
Imports CartaPorte.Tests.UiDriver
Imports System.Threading
Imports System.Windows.Forms
Imports CartaPorte.Classes
Imports CartaPorte.Forms
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.EntityObjects
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports Xunit
Imports HostConfigBAL = LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL
Imports HostConfig = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
Imports HostVersion = LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore.General.eVersion

''' <summary>
''' Company (CPAA), certificates (CPAB), general configuration (CPAC), series
''' (CPAD), folios (CPAE), SAT catalogs (CPAI) and the setup wizard (CPAJ), each run as the program
''' runs it (CLS_MenuOption) with the user's clicks played on its screens.
''' </summary>
Public Class SetupJobsTests
    ''' <summary>
    ''' Password of the sample key pair; the certificate tests try "otra" first to get the refusal,
    ''' then this one to get the certificate added.
    ''' </summary>
    Private Const Password As String = "12345678a"
    ''' <summary>
    ''' Exact text of the vendor's refusal; the licensed run of Cpae expects it twice and nothing
    ''' else.
    ''' </summary>
    Private Const Unpaid As String = "Solicitud rechazada: la licencia no tiene pagos registrados con el proveedor de folios."

    ''' <summary>A designer field of a form or control (WithEvents fields are properties) or a field.</summary>
    Private Shared Function Member(owner As Object, name As String) As Object
        ' Public and non-public instance members are both searched, so designer members declared
        ' Friend or Private are found too.
        Const flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p = owner.GetType().GetProperty(name, flags)
        ' The property is tried first and the field second; if neither exists, GetField returns
        ' Nothing and GetValue throws NullReferenceException, which inside a step makes UiDriver
        ' close the window and report the failure on Dispose.
        Return If(p IsNot Nothing, p.GetValue(owner), owner.GetType().GetField(name, flags).GetValue(owner))
    End Function

    Private Shared Sub ClickItem(form As Form, item As String)
        ' PerformClick raises the bar item's ItemClick as a user click would; the cast throws if
        ' the member is not a DevExpress BarItem.
        CType(Member(form, item), DevExpress.XtraBars.BarItem).PerformClick()
    End Sub

    Private Shared Function SampleCsd(extension As String) As String
        ' The sample pair sits under the test output folder; for example, ".key" gives
        ' BaseDirectory\Outside\SAT\SampleCSD\EKU9003173C9.key.
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outside", "SAT", "SampleCSD", "EKU9003173C9" & extension)
    End Function

    Private Shared Sub AddCertificate(dialog As xFEC230110, pass As String)
        ' AllControls yields each parent before its children, in Controls order, so the dialog's
        ' first three TextBoxes are taken as certificate path, key path and password.
        Dim boxes = AllControls(dialog).OfType(Of TextBox)().ToList()
        boxes(0).Text = SampleCsd(".cer") : boxes(1).Text = SampleCsd(".key") : boxes(2).Text = pass
        ' Press clicks the first visible Button whose caption, with "&" removed and trimmed, is
        ' "Aceptar".
        Press(dialog, "Aceptar")
    End Sub

    ''' <summary>The folio vendor's dialog: Aceptar asks the vendor; a refused request leaves it open.</summary>
    Private Shared Sub AcceptThenCancel(dialog As Form)
        ' When the vendor refuses, the dialog stays open and the Cancelar press below closes it,
        ' so PerformOption can go on.
        Press(dialog, "Aceptar")
        Press(dialog, "Cancelar")
    End Sub

    Private Shared Sub WaitFor(ui As UiDriver, message As String)
        ' Waits up to 90 seconds, pumping in 100 ms slices so UiDriver's timer keeps recording
        ' message boxes; after the deadline, Assert.Contains turns a timeout into a failure that
        ' names the message.
        Dim until = DateTime.Now.AddSeconds(90)
        While Not ui.Messages.Contains(message) AndAlso DateTime.Now < until
            UiDriver.Pump(100)
        End While
        Assert.Contains(message, ui.Messages)
    End Sub

    Private Shared Function Scalar(sql As String, ParamArray values() As Object) As String
        ' The values are the arguments the queries name @p0, @p1 and so on; Convert.ToString gives
        ' "" for Nothing or DBNull, so results compare as strings, for example COUNT(*) = 1
        ' becomes "1".
        Return Convert.ToString(SqlHelper.Scalar(sql, values))
    End Function

    Private Shared Sub SaveCompany()
        ' Writes the company record straight through the business layer, with the same data the
        ' forms type elsewhere, for tests that need a company before their job starts.
        Call New CLS_CompaniaBAL().Save(New CLS_CompaniaInfo With {.Rfc = "EKU9003173C9", .RazonSocial = "Transportes Ejemplo",
            .DomicilioFical = New LORVAVEX.MINETRA.CoreFoundation.CLS_DomicilioInfo With {.Calle = "Reforma", .NoExterior = "100",
            .Colonia = "Centro", .Municipio = "Cuauhtémoc", .Estado = "CDMX", .Pais = "MEX", .CodigoPostal = "06000"}})
    End Sub

    <Fact>
    Public Sub Cpaa_CompanyRecordIsCreatedThenEdited_MissingBookIsReported()
        TestDatabase.Reset()
        ' Without the eFact_CompanyInfo book row, CPAA stops with a single message and opens no
        ' form.
        SqlHelper.Execute("DELETE FROM eBook_Books WHERE Name = @p0", "eFact_CompanyInfo")
        Using ui As New UiDriver()
            Call New CLS_MenuOption("CPAA").PerformOption()
            Assert.Equal("No se encuentra el book de datos de la empresa.", ui.Messages.Single())
        End Using

        ' Resets again to bring back the book row deleted above.
        TestDatabase.Reset()
        ' Each call runs CPAA once. Column 0 of values names a control and column 1 gives its
        ' text; for example, nine rows give i = 0 to 8. Controls.Find searches nested controls,
        ' and Single fails on a missing or repeated name.
        Dim capture = Sub(values As String(,))
                          Using ui As New UiDriver()
                              ui.OnForm(Of DocumentConfigForm)(
                                  Sub(f)
                                      For i = 0 To values.GetUpperBound(0)
                                          f.Controls.Find(values(i, 0), True).Single().Text = values(i, 1)
                                      Next
                                      ' Guardar is a ToolStripItem rather than a Button, so Press
                                      ' cannot reach it; it is looked up in the form's only
                                      ' ToolStrip.
                                      AllControls(f).OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = "Guardar").PerformClick()
                                      ' Closing the form lets PerformOption return to the
                                      ' assertion below.
                                      f.Close()
                                  End Sub)
                              Call New CLS_MenuOption("CPAA").PerformOption()
                              Assert.Equal("Documento guardado correctamente.", ui.Messages.Single())
                          End Using
                      End Sub
        capture({{"Rfc", "EKU9003173C9"}, {"RazonSocial", "Transportes Ejemplo SA de CV"}, {"Calle", "Reforma"}, {"NoExterior", "100"},
                 {"Colonia", "Centro"}, {"Municipio", "Cuauhtémoc"}, {"Estado", "CDMX"}, {"Pais", "MEX"}, {"CodigoPostal", "06000"}})
        ' The second run types only the phone, so the checks below show the first record was
        ' edited rather than duplicated: one row, RFC kept, phone added.
        capture({{"Telefono", "5550000000"}})

        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM eFact_CompanyInfo"))
        Dim cia = New CLS_CompaniaBAL().GetCompaniaInfo()
        Assert.Equal("EKU9003173C9", cia.Rfc)
        Assert.Equal("5550000000", cia.Telefono)
        ' A field never typed reads back as "" rather than Nothing.
        Assert.Equal("", cia.DomicilioFical.NoInterior)
    End Sub

    <Fact>
    Public Sub Cpab_CertificatePairIsAddedWithItsPassword_WrongPasswordIsRefused()
        TestDatabase.Reset()
        ' -1 makes the count assertion fail if the listing step never ran.
        Dim listed As Integer = -1
        Using ui As New UiDriver()
            ui.OnForm(Of xFEC230110)(Sub(f)
                                         ' Both attempts use the same dialog instance, so the
                                         ' wrong-password refusal must leave it open for the
                                         ' second try.
                                         AddCertificate(f, "otra")
                                         AddCertificate(f, Password)
                                     End Sub)
            ui.OnForm(Of xFEC230011)(Sub(f)
                                         ' Agregar opens the add dialog, whose step above runs
                                         ' inside that dialog's modal loop; the grid is counted
                                         ' after the click returns.
                                         Press(f, "Agregar")
                                         listed = AllControls(f).OfType(Of DataGridView)().Single().Rows.Count
                                         f.Close()
                                     End Sub)
            Call New CLS_MenuOption("CPAB").PerformOption()
            Assert.Equal("La contraseña no corresponde a la llave privada.", ui.Messages(0))
            ' Only the start of the added notice is checked; the rest of its text is not fixed
            ' here.
            Assert.StartsWith("Certificado 30001000000500000001 agregado", ui.Messages(1))
        End Using
        Assert.Equal(1, listed)
        Assert.Equal("1", Scalar("SELECT Active FROM eFact_Certificados WHERE SerialNumber = @p0", "30001000000500000001"))
    End Sub

    <Fact>
    Public Sub Cpac_TaxRegimeIsRequired_SavedVersionPassesTheVersionChecks()
        TestDatabase.Reset()
        Using ui As New UiDriver()
            ui.OnForm(Of GeneralConfigurationForm)(Sub(f)
                                                       ' Lets the form finish loading before the first
                                                       ' save.
                                                       UiDriver.Pump()
                                                       ' The first save has no tax regime and must be
                                                       ' refused; the regime is then set on the nested
                                                       ' configuration control and saved again.
                                                       ClickItem(f, "GuardarBarButtonItem")
                                                       CType(Member(Member(f, "CtrL_ConfiguracionGeneral1"), "RegimenFiscalButtonEdit"), Control).Text = "601"
                                                       ClickItem(f, "GuardarBarButtonItem")
                                                   End Sub)
            Call New CLS_MenuOption("CPAC").PerformOption()
            ' The refusal arrives prefixed with its handler and action names; the array fixes both
            ' messages and their order.
            Assert.Equal({"GuardarBarButtonItem_ItemClick: Guardar: Debe indicar el régimen fiscal.", "Configuración guardada correctamente"}, ui.Messages)
        End Using
        Dim saved As CLS_GeneralConfig_Info = New CLS_GeneralConfig_BAL().GetGeneralConfig()
        Assert.Equal("601", saved.RegimenFiscal)
        ' The version is never typed, yet the saved record reads v3_3, which passes the module's
        ' check against V33 and the host's check against v3_3.
        Assert.Equal(HostConfig.eCFDVersion.v3_3, saved.CFDVersion)
        Assert.False(saved.CFDVersion < CartaPorteCore.General.CLS_Enumeradores.eVersion.V33)
        Assert.True(New HostConfigBAL().LoadGeneralConfiguracion().CFDVersion >= HostVersion.v3_3)
    End Sub

    <Fact>
    Public Sub Cpad_ChecksCompanyConfigurationAndVersionInOrder_ThenASeriesIsAdded()
        TestDatabase.Reset()
        ' "No" declines the first message's offer to open the company configuration, so that run
        ' returns without a form.
        Using ui As New UiDriver With {.Answer = "No"}
            ' Three runs, each stopping at one check: no company, then no general configuration,
            ' then the host version 3.2 saved below, which is below 3.3.
            Call New CLS_MenuOption("CPAD").PerformOption()
            SaveCompany()
            Call New CLS_MenuOption("CPAD").PerformOption()
            Call New HostConfigBAL().Save(New HostConfig With {.CFDVersion = HostConfig.eCFDVersion.v3_2, .RegimenFiscal = "601"})
            Call New CLS_MenuOption("CPAD").PerformOption()
            ' vbLf separates the two sentences of the company message.
            Assert.Equal({String.Format("Configure los datos de la compañia antes de continuar.{0}¿Abrir configuración de la compañia?", vbLf),
                          "No se a llenado la configuración general.",
                          "Solo es posible crear las series para la versión 3.3 en adelante de los Cfdi's. Verifique la configuración general."}, ui.Messages)
        End Using

        ' With the general configuration saved, the next CPAD run gets past all three checks.
        Call New CLS_GeneralConfig_BAL().Save(New CLS_GeneralConfig_Info With {.RegimenFiscal = "601"})
        Dim listed As Integer = -1
        Using ui As New UiDriver()
            ui.OnForm(Of xFEC240112)(Sub(f)
                                         ' The first TextBox of the series dialog takes the series
                                         ' name.
                                         AllControls(f).OfType(Of TextBox)().First().Text = "CPA"
                                         Press(f, "Aceptar")
                                     End Sub)
            ui.OnForm(Of xFEC240012)(Sub(f)
                                         Press(f, "Agregar")
                                         listed = AllControls(f).OfType(Of DataGridView)().Single().Rows.Count
                                         f.Close()
                                     End Sub)
            Call New CLS_MenuOption("CPAD").PerformOption()
            ' No message box at all: every check passed and the add raised none.
            Assert.Empty(ui.Messages)
        End Using
        Assert.Equal(1, listed)
        Assert.Equal("1", Scalar("SELECT OperationType FROM eFact_Series WHERE Series = @p0", "CPA"))
    End Sub

    <Fact>
    Public Sub Cpae_ShowsTheFolioBalance_DownloadAndReturnAreAnsweredUnpaid()
        TestDatabase.Reset()
        ' One purchase of 100 folios, the source of the balance label read later.
        SqlHelper.Execute("INSERT INTO eFact_FoliosCompra (FechaCompra, Cantidad, SerialKeyDET) VALUES (@p0, @p1, @p2)", Now, 100, "K-100")
        Dim balance As String = Nothing
        Using ui As New UiDriver()
            ui.OnForm(Of xFEC270010)(AddressOf AcceptThenCancel)
            ui.OnForm(Of xFEC260010)(Sub(f)
                                         Press(f, "Descargar folios")
                                         f.Close()
                                     End Sub)
            Call New CLS_MenuOption("CPAE").PerformOption()
            ' With no license variable set, the run reports the missing license serial as its only
            ' message.
            Assert.Equal("No se encontró el número de serie de la licencia.", ui.Messages.Single())
        End Using

        ' The variable supplies the license serial; Finally clears it so later tests run without a
        ' license.
        Environment.SetEnvironmentVariable("CARTAPORTE_LICENSE", "LIC-0001-TEST")
        Try
            Using ui As New UiDriver()
                ui.OnForm(Of xFEC270010)(AddressOf AcceptThenCancel)
                ' Steps of the same type are consumed in registration order, one per opening, so
                ' the first purchase dialog gets the plain accept and the second gets quantity 1.
                ui.OnForm(Of xFEC270010)(Sub(f)
                                             ' Typed: a quantity left at 0 would be refused before the vendor is asked.
                                             Dim quantity = AllControls(f).OfType(Of NumericUpDown)().Single()
                                             quantity.Focus()
                                             quantity.Text = "1"
                                             AcceptThenCancel(f)
                                         End Sub)
                ui.OnForm(Of xFEC260010)(Sub(f)
                                             ' Single fails unless exactly one label starts with
                                             ' "Comprados".
                                             balance = AllControls(f).OfType(Of Label)().Single(Function(l) l.Text.StartsWith("Comprados")).Text
                                             Press(f, "Descargar folios")
                                             Press(f, "Devolver folios")
                                             f.Close()
                                         End Sub)
                Call New CLS_MenuOption("CPAE").PerformOption()
                Assert.Equal({Unpaid, Unpaid}, ui.Messages)
            End Using
        Finally
            Environment.SetEnvironmentVariable("CARTAPORTE_LICENSE", Nothing)
        End Try
        ' 100 bought and 0 used give 100 available.
        Assert.Equal("Comprados: 100   Consumidos: 0   Disponibles: 100", balance)
        ' The refused download and return leave the single purchase row untouched.
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM eFact_FoliosCompra"))
    End Sub

    <Fact>
    Public Sub Cpai_Downloads52CatalogsWithTheirStatus_CancelStopsAndKeepsThem()
        TestDatabase.Reset()
        ' Installs a WinForms context on the test thread, so code that captures
        ' SynchronizationContext.Current posts back to the loop the test pumps.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' Before any download, a lookup in a missing catalog throws with a message that names the
        ' catalog.
        Dim absent = Assert.Throws(Of Exception)(Sub() CLS_Catalogos_BAL.GetSimpleHelpTable("c_CveTransporte", ""))
        Assert.Equal("El catálogo ""c_CveTransporte"" no existe. Descargue los catálogos del SAT.", absent.Message)
        Dim results As DataTable = Nothing
        Using ui As New UiDriver()
            ui.OnForm(Of CatalogosForm)(Sub(f)
                                            ClickItem(f, "BarButtonDescargarCat")
                                            WaitFor(ui, "Descarga terminada: 52 de 52 catálogos importados.")
                                            Dim control = CType(Member(f, "CtrL_ImportacionCatalogo1"), Controles.CTRL_ImportacionCatalogo)
                                            ' Copied so the second download and its cancel cannot
                                            ' change the snapshot checked at the end.
                                            results = control.ProcessTable.Copy()
                                            ' The second download can start once the loading overlay is gone; Cancel is
                                            ' pressed as soon as a row shows "Descargando...", whatever the machine's speed.
                                            Dim until = DateTime.Now.AddSeconds(30)
                                            While AllControls(control).OfType(Of ProgressBar)().Any(Function(b) b.Visible) AndAlso DateTime.Now < until
                                                UiDriver.Pump(100)
                                            End While
                                            ' Declared first so the lambda can remove itself; it
                                            ' fires once, on the first "Descargando..." value.
                                            Dim cancelOnce As DataColumnChangeEventHandler = Nothing
                                            cancelOnce = Sub(s, e)
                                                             If Convert.ToString(e.ProposedValue) <> "Descargando..." Then Return
                                                             RemoveHandler control.ProcessTable.ColumnChanged, cancelOnce
                                                             ' The click is posted rather than made inside
                                                             ' ColumnChanged, so it runs after the table update
                                                             ' that raised the event.
                                                             f.BeginInvoke(Sub() ClickItem(f, "BarButtonItemCancelar"))
                                                         End Sub
                                            AddHandler control.ProcessTable.ColumnChanged, cancelOnce
                                            ClickItem(f, "BarButtonDescargarCat")
                                            WaitFor(ui, "Descarga de catálogos cancelada.")
                                            f.Close()
                                        End Sub)
            Call New CLS_MenuOption("CPAI").PerformOption()
        End Using
        ' All 52 rows come from the first, completed download.
        Assert.Equal(52, results.Rows.Count)
        Assert.All(results.Rows.Cast(Of DataRow)(), Sub(r) Assert.EndsWith("registros importados", CStr(r("Mensaje"))))
        ' After the cancelled second download, the catalog is still there: key 01 is found and 99
        ' is not.
        Assert.Equal("01", CStr(CLS_Catalogos_BAL.GetSimpleHelpTable("c_CveTransporte", "[CLAVE] = '01'").Rows(0)("CLAVE")))
        Assert.False(New CLS_Catalogos_BAL().ValueExists("c_CveTransporte", "[CLAVE] = '99'"))
    End Sub

    <Fact>
    Public Sub Cpaj_EachPageLoadsValidatesWithItsMessageAndCommits()
        TestDatabase.Reset()
        Using ui As New UiDriver()
            ' These steps answer the add-certificate and add-series dialogs that the wizard pages
            ' open with Agregar.
            ui.OnForm(Of xFEC230110)(Sub(f) AddCertificate(f, Password))
            ui.OnForm(Of xFEC240112)(Sub(f)
                                         AllControls(f).OfType(Of TextBox)().First().Text = "CPA"
                                         Press(f, "Aceptar")
                                     End Sub)
            ui.OnForm(Of CartaPorteWizardForm)(
                Sub(f)
                    Dim nextPage = Sub() Press(f, "Next >")
                    ' The first press leaves the opening page; the second meets the empty company
                    ' page, whose refusal is Messages(0).
                    nextPage()
                    nextPage()
                    Dim empresa = Member(f, "CtrL_DatosEmpresa1")
                    For Each pair In {"TextEditRFC:EKU9003173C9", "TextEditRS:Transportes Ejemplo", "TextEditCalle:Reforma", "TextEditNE:100",
                                      "TextEditColonia:Centro", "TextEditMunicipio:Cuauhtémoc", "TextEditEstado:CDMX", "TextEditPais:MEX", "TextEditCP:06000"}
                        CType(Member(empresa, pair.Split(":"c)(0)), Control).Text = pair.Split(":"c)(1)
                    Next
                    ' Each later pair moves to a page, then meets its check before that page is
                    ' filled, which yields the messages asserted below.
                    nextPage()
                    nextPage()
                    Press(CType(Member(f, "CTRL_Certificados"), Control), "Agregar")
                    nextPage()
                    nextPage()
                    CType(Member(Member(f, "CTRL_ConfiguracionGeneral"), "RegimenFiscalButtonEdit"), Control).Text = "601"
                    nextPage()
                    nextPage()
                    Press(CType(Member(f, "CTRL_Series"), Control), "Agregar")
                    nextPage()
                    nextPage()
                    nextPage()
                    nextPage()
                    Press(f, "Finalizar")
                End Sub)
            Call New CLS_MenuOption("CPAJ").PerformOption()
            Assert.Equal("Agregue el RFC de su empresa.", ui.Messages(0))
            Assert.StartsWith("La tabla de certificados publicado por el SAT no se ha descargado", ui.Messages(1))
            ' Messages(2) is not checked.
            Assert.Equal("Consulta de Sellos del FTP SAT descargados correctamente.", ui.Messages(3))
            Assert.Equal("No existen CERTIFICADOS disponibles para generar CFD. Favor de revisar sus certificados.", ui.Messages(4))
            Assert.StartsWith("Certificado 30001000000500000001 agregado", ui.Messages(5))
            ' Folios and catalogs are skipped by the default answer Yes to both questions.
            Assert.Equal({"Agregue el Régimen Fiscal.", "Debe existir por lo menos una serie de tipo Facturas o Traslados.",
                          "Sin folios no podrá emitir facturas, ¿desea continuar?",
                          "Es necesario descargar los catálogos para el funcionamiento correcto del sistema, ¿desea continuar sin descargar los catálogos?"},
                         ui.Messages.Skip(6))
        End Using
        Assert.Equal("EKU9003173C9", New CLS_CompaniaBAL().GetCompaniaInfo().Rfc)
        Assert.Equal("601", New CLS_GeneralConfig_BAL().GetGeneralConfig().RegimenFiscal)
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM eFact_Series"))
        ' The five rows come from the SAT certificate table downloaded during the wizard.
        Assert.Equal(5L, Convert.ToInt64(SqlHelper.Scalar("SELECT COUNT(*) FROM eFact_SatCertificados")))
    End Sub

    <Fact>
    Public Sub Cpaj_CertificatesPage_ActivateDeleteAndTheGridTools()
        TestDatabase.Reset()
        SaveCompany()
        Dim bal As New CLS_CertificadoBAL()
        bal.Save(bal.ReadCertificateFiles(SampleCsd(".cer"), SampleCsd(".key"), Password))
        ' The company, one certificate and the SAT table exist before the wizard opens.
        Call bal.DownloadCertificatesFromSAT()
        ' Going back one second allows for coarse file timestamps when the export file is picked
        ' out below.
        Dim started = DateTime.Now.AddSeconds(-1)
        Dim states As New List(Of String)
        Dim previewed As String = Nothing
        Dim findShown As Boolean
        Using ui As New UiDriver()
            ui.OnForm(Of CartaPorteWizardForm)(
                Sub(f)
                    Press(f, "Next >")
                    Press(f, "Next >")
                    Dim page = CType(Member(f, "CTRL_Certificados"), Control)
                    ' Toggling the active certificate gives "0"; Next with no active certificate
                    ' gives Messages(1); toggling again gives "1".
                    Press(page, "Activar/Desactivar")
                    states.Add(Scalar("SELECT Active FROM eFact_Certificados"))
                    Press(f, "Next >")
                    Press(page, "Activar/Desactivar")
                    states.Add(Scalar("SELECT Active FROM eFact_Certificados"))
                    ' The export is a CSV in the temp folder, found at the end by name and write
                    ' time.
                    Press(page, "Exportar a Excel")
                    ' Runs inside the preview's modal loop: the newest modal window is the preview.
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        Dim preview = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Modal)
                                                        previewed = preview.Text
                                                        preview.Close()
                                                    End Sub))
                    Press(page, "VistaPrevia")
                    Press(page, "Buscar")
                    findShown = CType(Member(Member(page, "GridControl1"), "FindPanel"), Control).Visible
                    Press(page, "Eliminar")
                    ' The last state is the row count after Eliminar.
                    states.Add(Scalar("SELECT COUNT(*) FROM eFact_Certificados"))
                    f.Close()
                End Sub)
            Call New CLS_MenuOption("CPAJ").PerformOption()
            Assert.Equal("No existen CERTIFICADOS disponibles para generar CFD. Favor de revisar sus certificados.", ui.Messages(1))
        End Using
        Assert.Equal({"0", "1", "0"}, states)
        Assert.StartsWith("Vista previa", previewed)
        Assert.True(findShown)
        ' Single fails if no Export_*.csv, or more than one, was written since the test started.
        Dim export = New IO.DirectoryInfo(IO.Path.GetTempPath()).GetFiles("Export_*.csv").Where(Function(x) x.LastWriteTime >= started).Single()
        Assert.Contains("30001000000500000001", IO.File.ReadAllText(export.FullName))
    End Sub
End Class
