Imports CartaPorte.Classes
Imports CartaPorte.Controles
Imports CartaPorte.Forms
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.EntityObjects
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports LORVAVEX.EVRERA.BackgroundTask
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.WinForms.eBook.Forms
Imports Xunit

''' <summary>The captures per series (CPAU) and the new pre-invoice capture (CPAF).</summary>
Public Class CapturesTests
    ''' <summary>
    ''' The exact text CPAF shows when the series has no integrator; the test for a series without
    ''' captures expects it as the only message.
    ''' </summary>
    Private Const SinIntegrador As String = "No se ha configurado un integrador para la captura."

    ''' <summary>What a user sets up first: catalogs, general configuration 3.3 and an income series
    ''' whose name has lower case and a special character.</summary>
    Private Shared Sub Prepare(serie As String)
        ' The reset comes first so each test starts from the same database; the series is saved
        ' last because its BookId is looked up from the eFact_Operacion book by key.
        TestDatabase.Reset()
        Call New CLS_Catalogos_BAL().DescargarCatalogos(New CLS_BackgroundCallBack())
        Call New CLS_GeneralConfig_BAL().Save(New CLS_GeneralConfig_Info With {.CFDVersion = 4, .RegimenFiscal = "601"})
        Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = serie, .OperationType = 1, .FirstFolio = 1, .LastFolio = 100,
                                                            .BookId = New CLS_Book().GetId("eFact_Operacion"), .Active = True})
    End Sub

    Private Shared Function Find(Of T As Control)(parent As Control, name As String) As T
        ' Controls.Find searches the whole control tree, and Single throws when the name is
        ' missing or appears twice, so a renamed or duplicated control fails the test at once.
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Walks the tree depth first, yielding each node before its children, so First below can reach
    ''' a capture node at any depth.
    ''' </summary>
    Private Shared Iterator Function AllNodes(nodes As IEnumerable(Of TreeListNode)) As IEnumerable(Of TreeListNode)
        For Each n In nodes
            Yield n
            For Each c In AllNodes(n.Nodes) : Yield c : Next
        Next
    End Function

    ''' <summary>CPAU as the user runs it: checks the series and the owner's own-transport road
    ''' capture, clicks Crear and waits for the end. Returns the progress rows.</summary>
    Private Shared Function CreateCaptures(ui As UiDriver, ParamArray series As String()) As DataTable
        Dim rows As DataTable = Nothing
        ' The handler is given to the driver before PerformOption at the end opens the wizard.
        ui.OnForm(Of IntegratorWizardForm)(
            Sub(f)
                Dim capturas = Find(Of TreeList)(f, "TreeListCapturas")
                ' The literal sits on the left so that a node whose Tag is Nothing gives False
                ' instead of throwing.
                AllNodes(capturas.Nodes).First(Function(n) "CP_PTP_ATF_NAC".Equals(n.Tag)).Checked = True
                For Each serie In series
                    Find(Of TreeList)(f, "TreeListSeries").FindNodeByFieldValue("Series", serie).Checked = True
                Next
                f.RibbonControl.Items.OfType(Of BarButtonItem)().First(Function(b) b.Caption = "Crear").PerformClick()
                ' The worker reports while the window stays open; it is closed once the end is told.
                Dim until = Date.Now.AddSeconds(90)
                Dim closer As New Timer With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            If Not ui.Messages.Contains("Proceso finalizado") AndAlso Date.Now < until Then Return
                                            closer.Stop()
                                            ' The progress table is copied before Close, so the
                                            ' rows stay readable after the form and its control
                                            ' are gone.
                                            rows = Find(Of CTRL_CrearIntegradores)(f, "CtrL_CrearIntegradores1").ProcessTable.Copy()
                                            f.Close()
                                        End Sub
                closer.Start()
            End Sub)
        Call New CLS_MenuOption("CPAU").PerformOption()
        ' Stays Nothing when the wizard never appeared.
        Return rows
    End Function

    ''' <summary>Enters a detail grid's new-row line and types into the row's cells by name; the last
    ''' cell is left in edit, as when the user clicks Guardar straight after typing it.</summary>
    Private Shared Sub TypeRow(grid As DataGridView, ParamArray cells As String())
        grid.Focus()
        ' Moving to the new-row line first makes every later pair land in that fresh row.
        grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells(0)
        ' The cells come as name and value pairs, so "Linea 1 IDUbicacion OR000001" sets Linea to
        ' 1 and then IDUbicacion; an odd count would read past the end at i + 1.
        For i = 0 To cells.Length - 1 Step 2
            ' Moving CurrentCell commits the cell typed before it, which is why only the last one
            ' is left in edit.
            grid.CurrentCell = grid.CurrentRow.Cells(cells(i))
            grid.BeginEdit(True)
            grid.EditingControl.Text = cells(i + 1)
        Next
    End Sub

    ''' <summary>CPAF with its transport code; capture, when given, works on the capture screen before it is closed.</summary>
    Private Shared Function Cpaf(ui As UiDriver, parameter As String, Optional capture As Action(Of xEBC850020) = Nothing) As Integer
        ' Stays 0 when the capture screen never opens, which is what the test for a series without
        ' captures checks.
        Dim opened As Integer = 0
        ui.OnForm(Of PreInvoiceForm)(
            Sub(f)
                UiDriver.Pump()
                Find(Of ComboBox)(f, "OperationTypeComboBox").SelectedValue = 1
                Find(Of Button)(f, "AceptarSimpleButton").PerformClick()
            End Sub)
        ui.OnForm(Of xEBC850020)(Sub(f)
                                     opened = f.IntegratorId
                                     ' The callback runs while the capture screen is open, before
                                     ' Close; when it is Nothing, nothing is typed.
                                     capture?.Invoke(f)
                                     f.Close()
                                 End Sub)
        Dim opcion As New CLS_MenuOption("CPAF")
        ' The single parameter is the transport code, such as "01".
        opcion.ParameterList.Add(parameter)
        opcion.PerformOption()
        Return opened
    End Function

    <Fact>
    Public Sub Cpau_CreatesTheSeriesCaptures_StoresItsIntegratorAndRelation()
        Prepare("cp-1")
        ' A series with no operation book, listed before cp-1: it is passed over and the rest is still created.
        Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = "cp-0", .OperationType = 1, .FirstFolio = 1, .LastFolio = 100, .Active = True})
        Using ui As New UiDriver()
            Dim rows = CreateCaptures(ui, "cp-0", "cp-1")
            ' A single message shows that skipping cp-0 raised no message box of its own.
            Assert.Equal({"Proceso finalizado"}, ui.Messages)
            ' Keyed by Elemento, so two progress rows with the same element would throw here.
            Dim mensajes = rows.Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("Elemento")), Function(r) Convert.ToString(r("Mensaje")))
            Assert.Equal("Vistas Autotransporte federal creadas", mensajes("VISTAS AUTOTRASNPORTE FEDERAL"))
            ' The element and object names come from the series: "cp-1" becomes CP1, giving
            ' integrator CP_PTP_ATF_NAC_CP1_I, subset PREF_CP1, filter FILTER_PREFACTURAS_CP1 and
            ' view CP_CP1.
            Assert.Equal("Recursos creados", mensajes("SERIE CP1"))
            Assert.Equal("integrador importado", mensajes("CP_PTP_ATF_NAC_CP1_I"))
            Assert.Equal("Ayudas creadas", mensajes("CREAR AYUDAS"))
        End Using
        Dim integrador = New CLS_IntegratorConfig_BAL().GetIntegratorConfig("CP_PTP_ATF_NAC_CP1_I")
        Assert.Equal("PREF_CP1", New CLS_SubSet().GetSubSetConfiguration(integrador.SubsetId).Key)
        Assert.True(New CLS_TemplateFilters().GetId("FILTER_PREFACTURAS_CP1") > 0)
        ' COUNT(*) is converted to Int64 so that the comparison with 1L holds whatever integer
        ' type the provider returns.
        Assert.Equal(1L, Convert.ToInt64(SqlHelper.Scalar("SELECT COUNT(*) FROM information_schema.VIEWS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = 'CP_CP1'")))
        Assert.Equal("CP_PTP_ATF_NAC_CP1_I", New CLS_RelacionSerieIntegrador_BAL().GetEntityObject("cp-1").ClaveIntegrador)
    End Sub

    ''' <summary>Types a header and, on each detail tab in turn, its rows; then Guardar. True when a
    ''' tab showed its key or relation column open to typing.</summary>
    Private Shared Function TypeDocument(f As xEBC850020, ParamArray tabRows As String()()) As Boolean
        Dim keysShown = False
        ' The header editor's text boxes are found by field name, so these three must exist on the
        ' header tab.
        Find(Of TextBox)(f, "Serie").Text = "cp-1"
        Find(Of TextBox)(f, "OperationType").Text = "1"
        Find(Of TextBox)(f, "IsDraft").Text = "0"
        Dim tabs = f.Controls.OfType(Of TabControl)().Single()
        ' Tab 0 is the header, and each array in tabRows fills the next tab, so their order must
        ' match the detail order; an extra array would push SelectedIndex past the last tab.
        tabs.SelectedIndex = 0
        For Each rows In tabRows
            tabs.SelectedIndex += 1
            Dim grid = tabs.SelectedTab.Controls.OfType(Of DataGridView)().Single()
            ' Every detail grid must have an OperacionId column, because a missing one gives
            ' Nothing and Visible throws; Id is checked only when present.
            keysShown = keysShown OrElse grid.Columns("OperacionId").Visible OrElse (grid.Columns.Contains("Id") AndAlso Not grid.Columns("Id").ReadOnly)
            ' Rows are split on single spaces, so a typed value cannot contain a space.
            For Each row In rows.Select(Function(r) r.Split(" "c))
                TypeRow(grid, row)
            Next
        Next
        ToolButton(f, "Guardar").PerformClick()
        Return keysShown
    End Function

    Private Shared Function ToolButton(f As xEBC850020, caption As String) As ToolStripItem
        ' First throws when no toolbar item has that text.
        Return f.Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = caption)
    End Function

    <Fact>
    Public Sub Cpaf_FindsTheSeriesIntegratorAndOpensItsCapture_WhereAPreInvoiceIsTypedAndSaved()
        Prepare("cp-1")
        ' keysShown starts True, so the final Assert.False fails if the callback never ran.
        Dim reopened As New List(Of String), keysShown As Boolean = True
        Using ui As New UiDriver()
            CreateCaptures(ui, "cp-1")
            Dim opened = Cpaf(ui, "01", Sub(f)
                                            ' Two rows on Ubicaciones and Mercancías, each typed cell by cell, the second on the new-row line.
                                            keysShown = TypeDocument(f, {"TipoTransporte 1 UnidadPeso KGM"}, {"Linea 1 IDUbicacion OR000001", "Linea 2 IDUbicacion DE000002"},
                                                         {"Linea 1 BienesTransportados 50202306", "Linea 2 BienesTransportados 24112700"})
                                            ' Nuevo starts a second document; its empty Mercancías
                                            ' array still moves on to that tab but types nothing
                                            ' there.
                                            ToolButton(f, "Nuevo").PerformClick()
                                            TypeDocument(f, {"TipoTransporte 1 UnidadPeso KGM"}, {"Linea 1 IDUbicacion OR000003"}, {})
                                            ' The lookup handler is set before Abrir is clicked;
                                            ' since the reopened values asserted below are the
                                            ' first document's, Aceptar must pick that document.
                                            ui.OnForm(Of Form)(Sub(lookup) UiDriver.Press(lookup, "Aceptar"))
                                            ToolButton(f, "Abrir").PerformClick()
                                            For Each column In {"UnidadPeso", "IDUbicacion", "BienesTransportados"}
                                                ' The header is shown in an editor, not a grid, so
                                                ' searching by column name finds the detail tab that
                                                ' holds it, UnidadPeso included.
                                                Dim grid = UiDriver.AllControls(f).OfType(Of DataGridView)().First(Function(g) g.Columns.Contains(column))
                                                ' The new-row line is skipped and the remaining
                                                ' values are joined with commas, as in
                                                ' "OR000001,DE000002".
                                                reopened.Add(String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(column).Value)))
                                            Next
                                        End Sub)
            Assert.Equal(New CLS_IntegratorConfig_BAL().GetId("CP_PTP_ATF_NAC_CP1_I"), opened)
            ' One message per save and none from Abrir.
            Assert.Equal({"Proceso finalizado", "Documento guardado correctamente.", "Documento guardado correctamente."}, ui.Messages)
        End Using
        ' Ordered by Id, so ids(0) is the document saved first and ids(1) the one typed after
        ' Nuevo.
        Dim ids = SqlHelper.GetTable("SELECT Id FROM eFact_Operacion WHERE Serie = @p0 AND OperationType = 1 AND IsDraft = 0 ORDER BY Id", "cp-1").Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToList()
        Assert.Equal(2, ids.Count)
        ' Joins the first column of every row the query returns, in the query's order.
        Dim stored = Function(sql As String, id As Object) String.Join(",", SqlHelper.GetTable(sql, id).Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal("KGM", stored("SELECT UnidadPeso FROM CP_Complemento WHERE OperacionId = @p0", ids(0)))
        Assert.Equal("OR000001,DE000002", stored("SELECT IDUbicacion FROM CP_Ubicacion WHERE OperacionId = @p0 ORDER BY Linea", ids(0)))
        Assert.Equal("50202306,24112700", stored("SELECT BienesTransportados FROM CP_Mercancia WHERE OperacionId = @p0 ORDER BY Linea", ids(0)))
        Assert.Equal("OR000003", stored("SELECT IDUbicacion FROM CP_Ubicacion WHERE OperacionId = @p0", ids(1)))
        Assert.False(keysShown)
        Assert.Equal({"KGM", "OR000001,DE000002", "50202306,24112700"}, reopened)
    End Sub

    <Fact>
    Public Sub Cpaf_SeriesWithoutCaptures_SaysSoAndOpensNothing()
        Prepare("B")
        Using ui As New UiDriver()
            ' 0 means the capture screen never opened.
            Assert.Equal(0, Cpaf(ui, "AUT"))
            Assert.Equal({SinIntegrador}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Cpaf_MissingOrWrongTransportCode_ListsTheCodes()
        Using ui As New UiDriver()
            ' First run with no parameter, then with "5", which is not a listed code; each run
            ' gives one message.
            Call New CLS_MenuOption("CPAF").PerformOption()
            Dim opcion As New CLS_MenuOption("CPAF")
            opcion.ParameterList.Add("5")
            opcion.PerformOption()
            Assert.Equal(2, ui.Messages.Count)
            Assert.StartsWith("No se recibió el tipo de transporte:", ui.Messages(0))
            Assert.StartsWith("Tipo de transporte incorrecto, se esperaba:", ui.Messages(1))
            ' The message for a wrong code lists the valid codes, the railway one among them.
            Assert.Contains("04-Transp. Ferroviario", ui.Messages(1))
        End Using
    End Sub
End Class
