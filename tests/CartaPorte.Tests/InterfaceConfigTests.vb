Imports System.Reflection
Imports CartaPorte.Classes
Imports CartaPorte.Forms
Imports DevExpress.XtraEditors
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.WinForms
Imports MySqlConnector
Imports Xunit
Imports ImportProcess = LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eImportProcess
Imports InterfaseType = LORVAVEX.MINETRA.Satelites.Facturak.CLS_ConfiguracionInfo.eInterfaseType

''' <summary>CPAV: the interface configuration, its connection and the interface database.</summary>
Public Class InterfaceConfigTests
    ''' <summary>
    ''' Looks up a form member by its property name, public or not, and casts it. A missing name
    ''' fails with a NullReferenceException before the cast is reached.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return CType(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form), T)
    End Function

    Private Shared Function Connection(form As Form) As CTRL_SQLDatabaseConnectionXtraUserControl
        Return Member(Of CTRL_SQLDatabaseConnectionXtraUserControl)(form, "InterfaseCtrL_SQLDatabaseConnectionXtraUserControl")
    End Function

    ''' <summary>Types the test server's address and user into the connection control, with the given database.</summary>
    Private Shared Sub FillConnection(form As Form, database As String)
        ' Parses the test database's connection string, so the interface connection uses the same
        ' server, user and password and differs only in the database name.
        Dim server As New MySqlConnectionStringBuilder(SqlHelper.ConnectionString)
        With Connection(form)
            .ServerTextEdit.Text = server.Server
            .DatabaseTextEdit.Text = database
            .UserNameTextEdit.Text = server.UserID
            .PasswordTextEdit.Text = server.Password
        End With
    End Sub

    ''' <summary>The user goes to the "SQL Genérica" page and clicks one of its buttons.</summary>
    Private Shared Sub ClickOnSqlPage(form As Form, button As String)
        ' Selects the SQL tab before clicking, following the same path a user takes.
        Member(Of DevExpress.XtraTab.XtraTabControl)(form, "GeneralXtraTabControl").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(form, "GenericSQLXtraTabPage")
        Member(Of SimpleButton)(form, button).PerformClick()
    End Sub

    Private Shared Sub Save(form As Form)
        ' Save validates the form and reports the outcome in a message box, which the driver
        ' records.
        Member(Of DevExpress.XtraBars.BarButtonItem)(form, "SaveBarLargeButtonItem").PerformClick()
    End Sub

    ''' <summary>
    ''' Opens CPAV from the menu, does the user's steps once the form shows, then closes it if they
    ''' left it open. The steps are posted to the form's message loop: Mono does not raise a timer's
    ''' Tick again while its handler runs, so the driver could not answer the message boxes of steps
    ''' run inside its own tick.
    ''' </summary>
    Private Shared Sub RunCpav(ui As UiDriver, steps As Action(Of Form))
        ' Exceptions raised on the form's message loop would not reach the test. They are kept
        ' here and rethrown once the menu option returns.
        Dim failure As Exception = Nothing
        ' When the CPAV form shows, the steps are posted to its message loop instead of running
        ' inside the driver's callback.
        ui.OnForm(Of InterfaceConfigForm)(
            Sub(f) f.BeginInvoke(New Action(
                Sub()
                    Try
                        steps(f)
                    Catch ex As Exception
                        failure = ex
                    Finally
                        ' Closes the form only if the steps left it open, so the menu option can
                        ' return. Skipping a disposed form avoids calling Close on it.
                        If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                    End Try
                End Sub)))
        ' The failure check follows this call, so it sees any exception from the steps after the
        ' option returns.
        Call New CLS_MenuOption("CPAV").PerformOption()
        ' The step's exception is kept as the inner exception, so its original stack trace stays
        ' visible.
        If failure IsNot Nothing Then Throw New Exception("Paso fallido en la pantalla", failure)
    End Sub

    <Fact>
    Public Sub Guardar_StoresTheConfigurationAndTheConnection_ReopeningShowsThem()
        TestDatabase.Reset()
        Using ui As New UiDriver()
            RunCpav(ui,
                Sub(f)
                    Member(Of TextEdit)(f, "SucursalPrefixTextEdit").Text = "CP01"
                    Member(Of ButtonEdit)(f, "TempDirectoryButtonEdit").Text = "/tmp/cartaporte"
                    ' The enum values serve as combo indexes, so the combo's item order must
                    ' follow the enum.
                    Member(Of ComboBoxEdit)(f, "InterfaseTypeComboBoxEdit").SelectedIndex = InterfaseType.SQLGenericv1_0
                    Member(Of ComboBoxEdit)(f, "ImportProcessComboBoxEdit").SelectedIndex = ImportProcess.StoreProcedure
                    FillConnection(f, "facturas_alpha")
                    Save(f)
                End Sub)
            ' Exactly one message, the confirmation, means no validation message appeared.
            Assert.Equal({"Configuración guardada correctamente."}, ui.Messages.ToArray())
        End Using

        ' The second run records what the reopened form loaded from storage.
        Dim shown As New List(Of String)
        Using ui As New UiDriver()
            RunCpav(ui,
                Sub(f)
                    shown.Add(Member(Of TextEdit)(f, "SucursalPrefixTextEdit").Text)
                    shown.Add(Member(Of ButtonEdit)(f, "TempDirectoryButtonEdit").Text)
                    shown.Add(Member(Of ComboBoxEdit)(f, "InterfaseTypeComboBoxEdit").Text)
                    shown.Add(Member(Of ComboBoxEdit)(f, "ImportProcessComboBoxEdit").Text)
                    shown.Add(Connection(f).DatabaseTextEdit.Text)
                End Sub)
            Assert.Empty(ui.Messages)
        End Using
        ' The combo texts equal the enum member names, which shows the combos list the member
        ' names in enum order.
        Assert.Equal({"CP01", "/tmp/cartaporte", "SQLGenericv1_0", "StoreProcedure", "facturas_alpha"}, shown.ToArray())
    End Sub

    <Fact>
    Public Sub Guardar_IncompleteConfiguration_SaysWhatIsMissingAndSavesNothing()
        TestDatabase.Reset()
        Using ui As New UiDriver()
            RunCpav(ui,
                Sub(f)
                    ' The first save stops at the missing branch key. The second, with only the
                    ' interface type added, reports the missing server and the incomplete generic
                    ' SQL settings.
                    Save(f)
                    Member(Of TextEdit)(f, "SucursalPrefixTextEdit").Text = "CP01"
                    Member(Of ButtonEdit)(f, "TempDirectoryButtonEdit").Text = "/tmp/cartaporte"
                    Member(Of ComboBoxEdit)(f, "InterfaseTypeComboBoxEdit").SelectedIndex = InterfaseType.SQLGeneric
                    Save(f)
                End Sub)
            Assert.Equal({"Debe indicar la clave de la sucursal a utilizar.",
                          "Debe indicar el servidor.",
                          "Debe completar los datos de la configuración de la interfase Generica con SQL."}, ui.Messages.ToArray())
        End Using
        ' Neither save wrote a configuration row.
        Assert.Equal(0L, Convert.ToInt64(SqlHelper.Scalar("SELECT COUNT(*) FROM cartaporte_configuracion_interfase")))
    End Sub

    <Fact>
    Public Sub CrearBD_CreatesTheInterfaceDatabase_Validar_Connects_Verificar_AddsThe33Columns()
        TestDatabase.Reset()
        Dim interfaceDb As New MySqlConnectionStringBuilder(SqlHelper.ConnectionString)
        ' The interface database is the test database's name plus "_facturas"; for example, a test
        ' database X gives X_facturas.
        interfaceDb.Database &= "_facturas"
        Dim database As String = interfaceDb.Database
        ' Each call opens its own connection to the interface database, runs one scalar query, and
        ' disposes the connection.
        Dim query = Function(sql As String) As Object
                        Using cn As New MySqlConnection(interfaceDb.ConnectionString)
                            cn.Open()
                            Using cmd As New MySqlCommand(sql, cn)
                                Return cmd.ExecuteScalar()
                            End Using
                        End Using
                    End Function
        ' Dropped first so a leftover from an earlier run cannot make the first validation
        ' succeed.
        SqlHelper.Execute("DROP DATABASE IF EXISTS `" & database & "`")
        Try
            Using ui As New UiDriver()
                RunCpav(ui,
                    Sub(f)
                        FillConnection(f, database)
                        ' Validate, create, validate: this order produces the first three expected
                        ' messages — failure, creation, then success.
                        ClickOnSqlPage(f, "ValidateDatabaseSimpleButton")
                        ClickOnSqlPage(f, "CreateDatabaseSimpleButton")
                        ClickOnSqlPage(f, "ValidateDatabaseSimpleButton")
                        ' Tables of CFDI 3.2 holding an invoice: recreating them is refused, verifying adds the 3.3 columns.
                        query("ALTER TABLE FacturaEncabezado DROP COLUMN UsoCFDI; ALTER TABLE FacturaDetalle DROP COLUMN ClaveProdServ; INSERT INTO FacturaEncabezado (Serie, Folio) VALUES ('A', '1')")
                        ' Answering "No" to the recreate question keeps the tables and their row.
                        ' The later "Yes" lets the verify step change the structure.
                        ui.Answer = "No"
                        ClickOnSqlPage(f, "CreateDatabaseSimpleButton")
                        ui.Answer = "Yes"
                        ClickOnSqlPage(f, "VerifyCFDI33SimpleButton1")
                    End Sub)
                Assert.Equal({"No fue posible realizar la conexión con la base de datos especificada.",
                              "Base de datos creada correctamente.",
                              "Conexion validada correctamente.",
                              "La tabla de encabezado para facturas ya existe. ¿Desea borrarla y crear las tablas de nuevo?",
                              "Se modificará la estructura de las tablas FacturaEncabezado y FacturaDetalle ¿Desea continuar?",
                              "Proceso Terminado"}, ui.Messages.ToArray())
            End Using
            ' The invoice row survived, so the "No" answer prevented the tables from being
            ' recreated.
            Assert.Equal(1L, Convert.ToInt64(query("SELECT COUNT(*) FROM FacturaEncabezado")))
            ' Both dropped columns exist again after the verify step.
            Assert.Equal(2L, Convert.ToInt64(query("SELECT COUNT(*) FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND COLUMN_NAME IN ('UsoCFDI', 'ClaveProdServ')")))
        Finally
            ' Dropped in Finally, so the interface database is removed even when an assertion
            ' fails.
            SqlHelper.Execute("DROP DATABASE IF EXISTS `" & database & "`")
        End Try
    End Sub
End Class
