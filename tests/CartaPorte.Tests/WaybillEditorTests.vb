Imports System.Reflection
Imports CartaPorte.Tests.UiDriver
Imports CartaPorte.Classes
Imports CartaPorte.Controles
Imports CartaPorte.Forms
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.General.CLS_Enumeradores
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports LORVAVEX.EVRERA.BackgroundTask
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports Xunit

''' <summary>
''' The host's call CLS_PerformOption.PerformFormNuevaPrefactura opens PreInvoiceForm and
''' then CartaPorteForm; the waybill is filled through the form's controls and dialogs, saved, and
''' read back by opening the form with its OperationId.
''' </summary>
Public Class WaybillEditorTests

#Region " The user's data and the form's parts "

    ''' <summary>What a user sets up first: company, configuration 3.3, a transfer series, the SAT
    ''' catalogs, a client, a branch and a product.</summary>
    Private Shared Function SetUpUserData() As CLS_SerieInfo
        ' Wipes the database first, so each test starts with no operations; the tests'
        ' SavedIds().Single() and Assert.Empty(SavedIds()) depend on that.
        TestDatabase.Reset()
        Call New CLS_CompaniaBAL().Save(New CLS_CompaniaInfo With {.Rfc = "EKU9003173C9", .RazonSocial = "ESCUELA KEMPER URGATE",
            .DomicilioFical = New CLS_DomicilioInfo With {.Pais = "MEX", .Estado = "JAL", .CodigoPostal = "44100"}})
        ' The waybill needs a configuration row as well as a company; version 3.3 and tax regime
        ' 601 are what every test below then works under.
        Call New CLS_GeneralConfigBAL().Save(New CLS_GeneralConfigInfo With {.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.v3_3, .RegimenFiscal = "601"})
        ' The series is tied to the operations book, which is the book that the saved waybills
        ' land in (eFact_Operacion).
        Dim book = New LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.CLS_Book().GetBook("eFact_Operacion")
        ' OperationType 5 is the value NewWaybill picks on PreInvoiceForm, and folios 1 to 100
        ' leave room for every save these tests make. Because this is the only series,
        ' SerieComboBox index 0 selects it.
        Dim serie As New CLS_SerieInfo With {.Serie = "CP", .OperationType = 5, .BookId = book.Id, .FirstFolio = 1, .LastFolio = 100, .Active = True}
        Call New CLS_SerieBAL().Save(serie)
        ' Loads the SAT catalogs. Lookups below such as KGM, H87, TPAF01, C2 and the station keys
        ' take their rows from these catalogs and not from this method's inserts.
        Call New CLS_Catalogos_BAL().DescargarCatalogos(New CLS_BackgroundCallBack())
        ' One client. RFCReceptorButtonEdit finds it by the typed prefix "XAXX", and the test that
        ' empties CorreoTextEdit relies on its e-mail having been filled.
        SqlHelper.Execute("INSERT INTO eClient (RFC, RazonSocial, NombreComercial, Email, UsoCFDI, Pais, CodigoPostal, Estado, Municipio, Localidad, Colonia, Calle, NoExterior) " &
                          "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)",
                          "XAXX010101000", "Distribuidora del Centro SA de CV", "DICEN", "compras@dicen.mx", "G03", "MEX", "06000", "CMX", "015", "01", "0001", "Reforma", "222")
        ' One branch. ExpedidoEnButtonEdit is looked up with no text and takes the first row,
        ' which is this one.
        SqlHelper.Execute("INSERT INTO eFact_Sucursales (RFC, Nombre, LugarExpedicion, Pais, CodigoPostal, Estado, Municipio, Localidad, Colonia, Calle, NoExterior, NoInterior, Referencia) " &
                          "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)",
                          "EKU9003173C9", "Matriz Guadalajara", "44100", "MEX", "44100", "JAL", "039", "03", "0001", "Av. Juárez", "10", "", "")
        ' The product key FLETE is what AddConcept types into the concept's product lookup.
        SqlHelper.Execute("INSERT INTO eProduct (Clave, Descripcion, ClaveProdServ, ClaveUnidad, Medida, ValorUnitario, Descuento) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)",
                          "FLETE", "Flete Guadalajara - CDMX", "78101800", "E48", "Servicio", 1500D, 0D)
        ' Two saved locations, 000001 for the origin and 000002 for the destination and the stops.
        ' Their state and postal code match the branch and the client.
        For Each u In {New Object() {"000001", "EKU9003173C9", "Matriz Guadalajara", "MEX", "44100", "JAL", "039", "03", "0001", "Av. Juárez", "10"},
                       New Object() {"000002", "XAXX010101000", "Distribuidora del Centro", "MEX", "06000", "CMX", "015", "01", "0001", "Reforma", "222"}}
            ' Each object array is passed whole as the parameter values, in order, so its eleven
            ' items map to @p0 through @p10.
            SqlHelper.Execute("INSERT INTO eUbicaciones (IDUbicacion, RFC, Nombre, Pais, CodigoPostal, Estado, Municipio, Localidad, Colonia, Calle, NumeroExterior) " &
                              "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)", u)
        Next
        ' The operator that TransportFigureDialog finds by the RFC prefix "MOPJ" in FillRoad.
        SqlHelper.Execute("INSERT INTO eOperadores (RFC, Nombre, NumLicencia, Pais, CodigoPostal, Estado, Municipio, Calle) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)",
                          "MOPJ800101AB1", "Juan Morales Pérez", "LFD0012345", "MEX", "44100", "JAL", "039", "Av. Vallarta")
        ' Reopen reloads this series by its Id, so its Id must be set after the save above.
        Return serie
    End Function

    ''' <summary>A control or ribbon item of a form or user control, by its designer name.</summary>
    Private Shared Function Part(Of T)(owner As Object, name As String) As T
        ' Looks the name up as an instance property, public or not, because the designer's
        ' WithEvents controls are exposed as properties. A name that is not such a property makes
        ' GetProperty return Nothing, and the step fails with a null reference.
        Return CType(owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(owner), T)
    End Function

    ''' <summary>An editor as a user reaches it: shown and enabled, its button or (to type) its text not
    ''' read-only; else the step fails.</summary>
    Private Shared Function Reachable(Of T As Control)(owner As Object, name As String, typing As Boolean) As T
        ' Control.Visible is false while any parent is hidden, so callers must first bring forward
        ' the tab that holds the editor; ShowTab does that.
        Dim c = Part(Of T)(owner, name)
        Dim edit = TryCast(c, TextEdit)
        ' Properties.ReadOnly refuses the editor for any use, while the editor's own ReadOnly
        ' refuses it only when typing is asked. Because of that, a lookup with no typed text still
        ' works on an editor whose text is locked. Editors that are not TextEdit are checked only
        ' for being shown and enabled.
        If Not c.Visible OrElse Not c.Enabled OrElse (edit IsNot Nothing AndAlso (edit.Properties.ReadOnly OrElse (typing AndAlso edit.ReadOnly))) Then
            Throw New InvalidOperationException(name & " is not open to the user.")
        End If
        Return c
    End Function

    Private Shared Sub Type(owner As Object, name As String, text As String)
        ' Only editors open to the user can be typed into, so typing into a hidden or locked field
        ' fails the test rather than quietly setting a value the user could not set.
        Dim c = Reachable(Of Control)(owner, name, True)
        ' Focus comes first, as a user's click would, so the editor is the active control when its
        ' text changes.
        c.Focus()
        c.Text = text
    End Sub

    Private Shared Function Text(owner As Object, name As String) As String
        ' Reads without the reachability check, so fields that are hidden or read-only (for
        ' example those filled by a lookup) can still be asserted.
        Return Part(Of Control)(owner, name).Text
    End Function

    ''' <summary>Presses the editor's lookup button and takes the first row the lookup offers for
    ''' the typed text.</summary>
    Private Shared Sub Lookup(ui As UiDriver, owner As Object, name As String, Optional typed As String = Nothing)
        ' When text is to be typed, the editor must also accept typing; with no text, only the
        ' button has to be reachable.
        Dim editor = Reachable(Of ButtonEdit)(owner, name, typed IsNot Nothing)
        If typed IsNot Nothing Then editor.Text = typed
        ' The flag is set only from inside the dialog handler, so it shows whether pressing the
        ' button actually opened a window.
        Dim opened = False
        ' The handler is registered before the button is pressed, because the press shows the
        ' lookup modally and does not return until the window is closed.
        Modal(ui, Sub(inner) inner.OnForm(Of Form)(Sub(f)
                                                       opened = True
                                                       Press(f, "Aceptar")
                                                   End Sub), Sub() editor.PerformButtonClick(editor.Properties.Buttons(0)))
        If Not opened Then Throw New InvalidOperationException(name & " opened no lookup.")
    End Sub

    ''' <summary>
    ''' Opens a dialog with a driver of its own: under Mono a timer does not tick again while its
    ''' own tick runs, so the windows a step opens are answered by the next driver.
    ''' </summary>
    Private Shared Sub Modal(ui As UiDriver, answer As Action(Of UiDriver), open As Action)
        ' The inner driver copies the outer driver's Answer, so message boxes raised inside the
        ' dialog get the same replies as at the top level.
        Using inner As New UiDriver With {.Answer = ui.Answer}
            ' The handlers go in before open() runs, since open() blocks while the window it shows
            ' is modal.
            answer(inner)
            open()
            ' Messages seen inside the dialog are copied to the outer driver, so a test's
            ' assertions on ui.Messages cover every nested window. A step that throws skips this
            ' copy, and the Using block still disposes the inner driver.
            ui.Messages.AddRange(inner.Messages)
        End Using
    End Sub

    ''' <summary>Brings a tab page of the waybill to the front, as a click on its header does.</summary>
    Private Shared Sub ShowTab(f As CartaPorteForm, page As String, Optional tabs As String = "TabbedControlGroup3")
        ' Most pages sit in TabbedControlGroup3; the origin, destination and stop pages sit in the
        ' nested TabbedControlGroup4, which callers name explicitly.
        Part(Of DevExpress.XtraLayout.TabbedControlGroup)(f, tabs).SelectedTabPage = Part(Of DevExpress.XtraLayout.LayoutControlGroup)(f, page)
    End Sub

    Private Shared Sub Click(owner As Object, name As String)
        ' Same reflection lookup as Part, but returned untyped so that a ribbon item and a button
        ' can both be handled.
        Dim item = owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(owner)
        ' A bar item is clicked through its own PerformClick; anything else is cast to Button.
        If TypeOf item Is BarItem Then DirectCast(item, BarItem).PerformClick() Else DirectCast(item, Button).PerformClick()
    End Sub

    ''' <summary>The host's call, with the series chosen on PreInvoiceForm; fill runs on the waybill form.</summary>
    Private Shared Function NewWaybill(ui As UiDriver, fill As Action(Of CartaPorteForm), Optional tipo As eTipoTransporte = eTipoTransporte.Autotransporte) As DialogResult
        ' The PreInvoiceForm handler is registered before the host call, because that call opens
        ' the form modally.
        ui.OnForm(Of PreInvoiceForm)(Sub(f)
                                         ' Operation type 5 matches the series created by
                                         ' SetUpUserData, and index 0 is that series once the type
                                         ' has filtered the list.
                                         Part(Of ComboBox)(f, "OperationTypeComboBox").SelectedValue = 5
                                         Part(Of ComboBox)(f, "SerieComboBox").SelectedIndex = 0
                                         Click(f, "AceptarSimpleButton")
                                     End Sub)
        Dim failure As Exception = Nothing
        ' A form still open after the steps (a refused save) is closed, so the test fails instead of waiting.
        ui.OnForm(Of CartaPorteForm)(Sub(f)
                                         Guard(f, Sub() fill(f), failure)
                                         ' A step that already closed the form (Guard on failure,
                                         ' or a test calling f.Close) leaves it invisible, so it
                                         ' is not closed a second time.
                                         If f.Visible Then f.Close()
                                     End Sub)
        ' Blocks until both forms are closed. The "5,1" argument is passed exactly as the host
        ' does, and tipo selects the transport mode the form is built for.
        Dim result = CLS_PerformOption.PerformFormNuevaPrefactura("5,1", "", tipo)
        ' The failure caught inside the window's handler is raised here, after the host call
        ' returns, wrapped with its own message so that the assertion text still reaches the test
        ' report.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        ' The dialog result is returned to the caller; the tests below judge success from messages
        ' and database rows instead.
        Return result
    End Function

    ''' <summary>A check that fails inside a window's step closes the window; the caller raises it
    ''' again once the window has returned.</summary>
    Private Shared Sub Guard(f As Form, act As Action, ByRef failure As Exception)
        Try
            ' Any exception, an xUnit assertion included, is caught. Closing the form lets the
            ' blocking ShowDialog return rather than leaving the test waiting on an open window.
            act()
        Catch ex As Exception
            failure = ex
            ' Closing here makes f.Visible false, so the handler's own close after Guard is
            ' skipped.
            f.Close()
        End Try
    End Sub

    ''' <summary>Opens a saved waybill as the host does (OperationId &gt; 0) and hands the form to read.</summary>
    Private Shared Sub Reopen(ui As UiDriver, serie As CLS_SerieInfo, id As Integer, read As Action(Of CartaPorteForm), Optional tipo As eTipoTransporte = eTipoTransporte.Autotransporte)
        ' Same pattern as NewWaybill: the step's failure is kept and rethrown once the modal form
        ' is gone.
        Dim failure As Exception = Nothing
        ' The handler must be in place before ShowDialog, which blocks until the form closes.
        ui.OnForm(Of CartaPorteForm)(Sub(f)
                                         Guard(f, Sub() read(f), failure)
                                         If f.Visible Then f.Close()
                                     End Sub)
        ' An OperationId above zero makes the form load that operation. TipoTransporte must be the
        ' mode the waybill was saved with, which is why the air and rail tests pass theirs. The
        ' series is read fresh from the database by Id.
        Using f As New CartaPorteForm With {.TipoTransporte = tipo, .OperationId = id, .SerieInfo = New CLS_SerieBAL().GetSerie(serie.Id)}
            f.ShowDialog()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Shared Sub FillHeader(ui As UiDriver, f As CartaPorteForm)
        ' With no text, the branch lookup takes the first row; SetUpUserData inserts only one
        ' branch.
        Lookup(ui, f, "ExpedidoEnButtonEdit")
        ' "XAXX" must be typed so the client lookup offers the one client; its other header fields
        ' then come from that record.
        Lookup(ui, f, "RFCReceptorButtonEdit", "XAXX")
    End Sub

    Private Shared Sub AddConcept(ui As UiDriver, f As CartaPorteForm, cantidad As String, valor As String, iva As String)
        ' The ConceptoForm handler is set up on a driver of its own before the add button opens
        ' the dialog.
        Modal(ui, Sub(inner) inner.OnForm(Of ConceptoForm)(Sub(c)
                                                               ' The product lookup comes first, so the quantity,
                                                               ' price and VAT typed afterwards apply to the chosen
                                                               ' product.
                                                               Lookup(inner, c, "ClaveProductoButtonEdit", "FLETE")
                                                               ' Quantity, unit price and VAT percent are entered
                                                               ' as text, as a user types them. The form derives
                                                               ' the line amount and the totals that
                                                               ' Concepts_AddEditDelete_KeepTheTotals checks.
                                                               Type(c, "CantidadSpinEdit", cantidad)
                                                               Type(c, "ValorUnitarioSpinEdit", valor)
                                                               Type(c, "IVAPorcientoSpinEdit", iva)
                                                               ' Accepting closes the dialog and adds the line to
                                                               ' ConceptosGridControl.
                                                               Click(c, "AceptarBarButtonItem")
                                                           End Sub),
              Sub() Click(f, "ConcAgregarSimpleButton"))
    End Sub

    Private Shared Function LastId() As Integer
        Return CInt(SqlHelper.Scalar("SELECT MAX(Id) FROM eFact_Operacion"))
    End Function


    Private Shared Sub FillLocations(ui As UiDriver, f As CartaPorteForm)
        ' The locations page is brought forward first; otherwise the nested origin page stays
        ' hidden and Reachable refuses its editors.
        ShowTab(f, "UbicacionesLayoutControlGroup")
        ' LayoutControlGroup22 is the origin page inside TabbedControlGroup4.
        ShowTab(f, "LayoutControlGroup22", "TabbedControlGroup4")
        Dim origen = Part(Of CTRL_Ubicacion)(f, "CtrL_UbicacionOrigen")
        Lookup(ui, origen, "IDUbicacionButtonEdit", "000001")
        ' The date is set through EditValue, with no reachability check.
        Part(Of DateEdit)(origen, "FechaHoraDateEdit").EditValue = New Date(2024, 5, 1, 8, 0, 0)
        ' LayoutControlGroup23 is the destination page; it must be shown before the destination
        ' editors are reachable.
        ShowTab(f, "LayoutControlGroup23", "TabbedControlGroup4")
        Dim destino = Part(Of CTRL_Ubicacion)(f, "CtrL_UbicacionDestino")
        Lookup(ui, destino, "IDUbicacionButtonEdit", "000002")
        Part(Of DateEdit)(destino, "FechaHoraDateEdit").EditValue = New Date(2024, 5, 2, 9, 30, 0)
        ' Only road transport types a distance here. The 540 km becomes
        ' TotalDIstanciaRecorridaSpinEdit, which the first test checks and the stops test then
        ' adds to.
        If f.TipoTransporte = eTipoTransporte.Autotransporte Then Type(destino, "DistanciaRecorridaSpinEdit", "540")
    End Sub

    ''' <summary>A goods line of each weight through the goods dialog, with what the mode shows (the
    ''' goods detail in sea, the STCC key in rail, Cargo por Tasación in air); the form computes the totals.</summary>
    Private Shared Sub AddGoods(ui As UiDriver, f As CartaPorteForm, Optional pesos As String() = Nothing)
        ' The goods page must be in front for MercAgregarSimpleButton and the weight-unit editor
        ' to be reachable.
        ShowTab(f, "MercanciasLayoutControlGroup")
        ' With no weights given, a single line of 480 is added. The first test passes 480 and
        ' 320.5, whose sum 800.5 is the PesoBrutoTotal saved in CP_Complemento.
        For Each peso In If(pesos, {"480"})
            ' Each goods line gets its own dialog and driver, so a refused or unanswered dialog
            ' can't carry over to the next line.
            Modal(ui, Sub(inner) inner.OnForm(Of CartaPorteForm2)(Sub(m)
                                                                      ' All lines share the same goods key, quantity,
                                                                      ' unit, value and currency; only the weight differs.
                                                                      Lookup(inner, m, "BienesTransportadosButtonEdit", "50202306")
                                                                      Type(m, "CantidadSpinEdit", "120")
                                                                      Lookup(inner, m, "ClaveUnidadButtonEdit", "H87")
                                                                      Type(m, "PesoEnKgSpinEdit", peso)
                                                                      Type(m, "ValorMercanciaSpinEdit", "36000")
                                                                      Lookup(inner, m, "MonedaButtonEdit", "MXN")
                                                                      ' The sea fields are filled only when the form's
                                                                      ' mode is Maritimo, because typing into an editor
                                                                      ' the mode does not open would fail in Reachable.
                                                                      If f.TipoTransporte = eTipoTransporte.Maritimo Then
                                                                          Lookup(inner, m, "UnidadPesoButtonEdit", "KGM")
                                                                          Type(m, "PesoBrutoSpinEdit", "500")
                                                                          Type(m, "PesoNetoSpinEdit", peso)
                                                                          Type(m, "PesoTaraSpinEdit", "20")
                                                                          Type(m, "NumPiezasSpinEdit", "120")
                                                                      End If
                                                                      ' Rail takes the first STCC key on offer, since no
                                                                      ' text is typed.
                                                                      If f.TipoTransporte = eTipoTransporte.Ferroviario Then Lookup(inner, m, "ClaveSTCCButtonEdit")
                                                                      Click(m, "AceptarBarButtonItem")
                                                                  End Sub),
                  Sub() Click(f, "MercAgregarSimpleButton"))
        Next
        ' The weight unit for the whole goods section sits on the main form, not in the goods
        ' dialog.
        Lookup(ui, f, "MercUnidadPesoButtonEdit", "KGM")
        ' Cargo por Tasación is typed only in air mode, for the same reason as the sea fields.
        If f.TipoTransporte = eTipoTransporte.Aereo Then Type(f, "MercCargoPorTasacionSpinEdit", "350")
    End Sub

    Private Shared Sub FillRoad(ui As UiDriver, f As CartaPorteForm)
        ' Every editor this method fills below sits on the transport page, which must be in front.
        ShowTab(f, "TransporteLayoutControlGroup")
        ' The permit key comes from the SAT catalog; the number, insurer and policy are free text.
        Lookup(ui, f, "ATFPermSCTButtonEdit", "TPAF01")
        Type(f, "ATFNumPermSCTTextEdit", "0X2XTXZ0X5X0X3X2X1X0")
        Type(f, "ATFNombreAsegTextEdit", "Seguros del Bajío")
        Type(f, "ATFNumPolizaSeguroTextEdit", "POL-778812")
        ' The vehicle configuration C2 comes from the catalog.
        Lookup(ui, f, "ATFConfigVehicularButtonEdit", "C2")
        Type(f, "ATFPlacaVMTextEdit", "JAL4521")
        Type(f, "ATFAnioModeloSpinEdit", "2019")
        ' One trailer is added through TrailerEditForm; the first test expects exactly one row in
        ' ATFRemolquesGridControl after reopening.
        Modal(ui, Sub(inner) inner.OnForm(Of TrailerEditForm)(Sub(t)
                                                                  Lookup(inner, t, "SubTipoRemolqueButtonEdit", "CTR002")
                                                                  Type(t, "PlacaTextEdit", "REM1234")
                                                                  Click(t, "AceptarBarButtonItem")
                                                              End Sub),
              Sub() Click(f, "ATFRemolquesAgregarSimpleButton"))
        ' Operators are added from the transport figures page, so it is brought forward before
        ' OperAgregarSimpleButton is pressed.
        ShowTab(f, "FiguraTransporteLayoutControlGroup")
        ' The dialog finds the operator inserted in SetUpUserData by the RFC prefix; the first
        ' test expects one row in OperadoresGridControl.
        Modal(ui, Sub(inner) inner.OnForm(Of TransportFigureDialog)(Sub(d)
                                                                        Lookup(inner, d, "RFCButtonEdit", "MOPJ")
                                                                        Click(d, "AceptarBarButtonItem")
                                                                    End Sub),
              Sub() Click(f, "OperAgregarSimpleButton"))
    End Sub

    Private Shared Function SavedIds() As List(Of Integer)
        ' Ordered by Id so that Last() is the newest operation, which EntryOrExit_SurvivesAReload
        ' depends on; Single() in the tests also proves that exactly one row exists.
        Return SqlHelper.GetTable("SELECT Id FROM eFact_Operacion ORDER BY Id").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Id"))).ToList()
    End Function

    Private Shared Function Rows(f As CartaPorteForm, grid As String) As Integer
        ' Counts the rows of the grid's bound collection, not what the view shows, so a filter or
        ' grouping in the view does not change the count.
        Return DirectCast(Part(Of DevExpress.XtraGrid.GridControl)(f, grid).DataSource, ICollection).Count
    End Function

    ''' <summary>Air, sea and rail: the stations of origin and destination, by their lookups, with
    ''' their station types where the mode shows them (air and sea).</summary>
    Private Shared Sub FillStations(ui As UiDriver, f As CartaPorteForm, origen As String, destino As String)
        ' Each array holds the page, the location control, the station type key and the station
        ' number, in that order. The origin takes type 01 and the destination type 03, which the
        ' air test reads back after reopening.
        For Each place In {({"LayoutControlGroup22", "CtrL_UbicacionOrigen", "01", origen}), ({"LayoutControlGroup23", "CtrL_UbicacionDestino", "03", destino})}
            ' The origin or destination page is brought forward before its station editors are
            ' reached.
            ShowTab(f, place(0), "TabbedControlGroup4")
            Dim u = Part(Of CTRL_Ubicacion)(f, place(1))
            ' Rail skips the station type, so only air and sea pick one.
            If f.TipoTransporte <> eTipoTransporte.Ferroviario Then Lookup(ui, u, "TipoEstacionButtonEdit", place(2))
            ' The station number is looked up by the key the test passes, such as EA002 or EF001.
            Lookup(ui, u, "NumEstacionButtonEdit", place(3))
        Next
    End Sub

    ''' <summary>Air and rail: header, a concept, the locations with their stations and two goods; then
    ''' the mode's transport tab is shown.</summary>
    Private Shared Sub FillUpToTheTransport(ui As UiDriver, f As CartaPorteForm, origen As String, destino As String)
        ' The order of these steps follows the form's pages: header, concepts, locations, stations
        ' and goods.
        FillHeader(ui, f)
        AddConcept(ui, f, "1", "1500", "16")
        ' FillLocations types a distance only in road mode, so air and rail carry on here without
        ' one.
        FillLocations(ui, f)
        FillStations(ui, f, origen, destino)
        ' Two goods lines are added, so the form's weight total is 480 + 320.5 = 800.5.
        AddGoods(ui, f, {"480", "320.5"})
        ' The air and rail tests fill their mode's fields right after this, on the transport page
        ' that is now in front.
        ShowTab(f, "TransporteLayoutControlGroup")
    End Sub

    ''' <summary>An intermediate stop through the stops tab's add button (origin or destination) and UbicacionForm.</summary>
    Private Shared Sub AddStop(ui As UiDriver, f As CartaPorteForm, button As String, id As String, distancia As String)
        ' UbicacionForm holds a single location control, CtrL_Ubicacion1, which is filled the same
        ' way as the origin and destination.
        Modal(ui, Sub(inner) inner.OnForm(Of UbicacionForm)(Sub(u)
                                                                Dim c = Part(Of CTRL_Ubicacion)(u, "CtrL_Ubicacion1")
                                                                Lookup(inner, c, "IDUbicacionButtonEdit", id)
                                                                Part(Of DateEdit)(c, "FechaHoraDateEdit").EditValue = New Date(2024, 5, 1, 20, 0, 0)
                                                                ' A Nothing distance leaves the field untouched, so
                                                                ' that stop adds nothing to the total. The stops
                                                                ' test uses this for the origin stop.
                                                                If distancia IsNot Nothing Then Type(c, "DistanciaRecorridaSpinEdit", distancia)
                                                                ' Accepting closes UbicacionForm and adds the stop
                                                                ' to UbicacionesGridControl.
                                                                Click(u, "AceptarBarButtonItem")
                                                            End Sub),
              Sub() Click(f, button))
    End Sub

#End Region

    <Fact>
    Public Sub Waybill_DraftThenFinal_SavedThroughTheForm_ReopensWithWhatWasSaved()
        Dim serie = SetUpUserData()
        Using ui As New UiDriver()
            ' Draft: only the header and one concept; nothing else is checked.
            NewWaybill(ui, Sub(f)
                               FillHeader(ui, f)
                               AddConcept(ui, f, "2", "1500", "16")
                               ' A do-nothing handler still gives the save its own driver, which
                               ' answers the message boxes through the copied Answer and collects
                               ' the success message.
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBorradorBarButtonItem"))
                           End Sub)
            ' The draft must be the only operation saved so far.
            Dim id = SavedIds().Single()
            ' The success message carries the new operation's Id, which ties the message to the
            ' row that was just read.
            Assert.Contains($"Borrador guardado correctamente: Id ({id})", ui.Messages)
            ' IsDraft 1 marks the draft; the final save below must set it to 0 on the same row.
            Assert.Equal(1, CInt(SqlHelper.Scalar("SELECT IsDraft FROM eFact_Operacion WHERE Id=@p0", id)))

            ' Reopened by its id, the draft shows its data; completed, it is saved for good.
            Reopen(ui, serie, id, Sub(f)
                                      ' Reopening by Id brings back the client lookup's RFC and
                                      ' business name and the branch name.
                                      Assert.Equal("XAXX010101000", Text(f, "RFCReceptorButtonEdit"))
                                      Assert.Equal("Distribuidora del Centro SA de CV", Text(f, "RazonSocialTextEdit"))
                                      Assert.Equal("Matriz Guadalajara", Text(f, "ExpedidoEnButtonEdit"))
                                      Assert.Equal(1, Rows(f, "ConceptosGridControl"))
                                      ' The draft is completed inside the reopened form, which
                                      ' therefore carries the same OperationId when Guardar is
                                      ' pressed.
                                      FillLocations(ui, f)
                                      AddGoods(ui, f, pesos:={"480", "320.5"})
                                      FillRoad(ui, f)
                                      Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBarButtonItem"))
                                  End Sub)
            ' The final save reports the draft's Id, and SavedIds().Single() shows the row was
            ' updated and not added.
            Assert.Contains($"Operación guardada correctamente: Id ({id})", ui.Messages)
            Assert.Equal(id, SavedIds().Single())
            Assert.Equal(0, CInt(SqlHelper.Scalar("SELECT IsDraft FROM eFact_Operacion WHERE Id=@p0", id)))
            ' The 800.5 is the sum of the two goods weights, 480 + 320.5, computed by the form and
            ' stored with the complement.
            Assert.Equal(800.5D, CDec(SqlHelper.Scalar("SELECT PesoBrutoTotal FROM CP_Complemento WHERE OperacionId=@p0", id)))

            ' A second reopen proves that the data of the final save reads back: locations,
            ' distance, goods, transport, trailer and operator.
            Reopen(ui, serie, id, Sub(f)
                                      Dim origen = Part(Of CTRL_Ubicacion)(f, "CtrL_UbicacionOrigen")
                                      Dim destino = Part(Of CTRL_Ubicacion)(f, "CtrL_UbicacionDestino")
                                      Assert.Equal("000001", Text(origen, "IDUbicacionButtonEdit"))
                                      ' The origin state JAL is filled from location 000001's
                                      ' record by the lookup; it is never typed.
                                      Assert.Equal("JAL", Text(origen, "EstadoButtonEdit"))
                                      Assert.Equal("000002", Text(destino, "IDUbicacionButtonEdit"))
                                      ' The total distance is the destination's 540 km, since this
                                      ' waybill has no intermediate stops.
                                      Assert.Equal(540D, Part(Of SpinEdit)(f, "TotalDIstanciaRecorridaSpinEdit").Value)
                                      Assert.Equal(2, Rows(f, "MercanciasGridControl"))
                                      Assert.Equal("KGM", Text(f, "MercUnidadPesoButtonEdit"))
                                      Assert.Equal("TPAF01", Text(f, "ATFPermSCTButtonEdit"))
                                      Assert.Equal("JAL4521", Text(f, "ATFPlacaVMTextEdit"))
                                      Assert.Equal(1, Rows(f, "ATFRemolquesGridControl"))
                                      Assert.Equal(1, Rows(f, "OperadoresGridControl"))
                                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Guardar_RequiredFieldLeftEmpty_IsRefusedWithItsMessage_AndNothingIsSaved()
        SetUpUserData()
        Using ui As New UiDriver()
            NewWaybill(ui, Sub(f)
                               FillHeader(ui, f)
                               ' Empties the e-mail that the client lookup filled in; the save
                               ' must refuse it.
                               Type(f, "CorreoTextEdit", "")
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBarButtonItem"))
                               ' A refused save leaves the form open; the test closes it itself,
                               ' and NewWaybill then skips its own close.
                               Assert.True(f.Visible)
                               f.Close()
                           End Sub)
            ' The refusal is shown in a message box, which the driver collects.
            Assert.Contains("El campo [Correo] es obligatorio.", ui.Messages)
            ' The refused save wrote nothing, not even a draft.
            Assert.Empty(SavedIds())
        End Using
    End Sub

    <Fact>
    Public Sub CatalogKeyThatDoesNotExist_IsRefusedOnLeaveAndOnSave_UntilCleared()
        SetUpUserData()
        Dim onLeave As String = Nothing, focused As Boolean
        Using ui As New UiDriver()
            NewWaybill(ui, Sub(f)
                               FillHeader(ui, f)
                               ' The field is kept so its error text and focus can be checked
                               ' after the steps.
                               Dim residencia = Part(Of ButtonEdit)(f, "ResidenciaFiscalButtonEdit")
                               ' KGM is a unit key, so it has no row in the fiscal residence
                               ' catalog.
                               Type(f, "ResidenciaFiscalButtonEdit", "KGM")
                               ' DoValidate runs the editor's validation as leaving the field
                               ' would, which sets ErrorText.
                               residencia.DoValidate()
                               onLeave = residencia.ErrorText
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBarButtonItem"))
                               ' After the refused save, the form must have moved focus to the
                               ' field that was refused.
                               focused = f.ActiveControl Is residencia
                               ' Emptying the field clears the bad key; the second save must no
                               ' longer complain about it.
                               Type(f, "ResidenciaFiscalButtonEdit", "")
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBarButtonItem"))
                               f.Close()
                           End Sub)
            ' The leave-time error names the key and the catalog in its own words; the save's
            ' message wraps this text with the field's label.
            Assert.Equal("La clave ""KGM"" no existe en el catálogo.", onLeave)
            ' Refused once: cleared, the key no longer stops the second Guardar.
            Assert.Equal({"El valor del campo [Residencia Fiscal] no es válido: La clave ""KGM"" no existe en el catálogo."},
                         ui.Messages.Where(Function(m) m.Contains("KGM")))
            ' Checked only after the form has closed, from the flag captured inside the step.
            Assert.True(focused)
            Assert.Empty(SavedIds())
        End Using
    End Sub

    <Fact>
    Public Sub VehicleLookup_FillsTheRoadSectionFromTheVehicleRecord()
        SetUpUserData()
        ' A vehicle record keyed TR-01, whose columns the lookup must copy into the road section.
        SqlHelper.Execute("INSERT INTO eAutoTransporteFederal (Clave, PermisoSCT, NumPermisoSCT, NumPolizaSeguro, NombreAseguradora, ConfigVehicular, PlacaVM, AnioModeloVM) " &
                          "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)", "TR-01", "TPAF01", "0X2XTXZ0X5X0X3X2X1X0", "POL-778812", "Seguros del Bajío", "C2", "JAL4521", 2019)
        Dim shown As String() = Nothing
        Using ui As New UiDriver()
            NewWaybill(ui, Sub(f)
                               ' The transport page must be in front, or ATFButtonEdit is not
                               ' reachable.
                               ShowTab(f, "TransporteLayoutControlGroup")
                               Lookup(ui, f, "ATFButtonEdit", "TR-01")
                               ' Reads every field the vehicle record fills, the model year as the
                               ' SpinEdit value turned into text, so one array comparison covers
                               ' all of them.
                               shown = {"ATFButtonEdit", "ATFPermSCTButtonEdit", "ATFNumPermSCTTextEdit", "ATFNumPolizaSeguroTextEdit", "ATFNombreAsegTextEdit",
                                        "ATFConfigVehicularButtonEdit", "ATFPlacaVMTextEdit"}.Select(Function(n) Text(f, n)).Append(CStr(Part(Of SpinEdit)(f, "ATFAnioModeloSpinEdit").Value)).ToArray()
                               f.Close()
                           End Sub)
            ' The lookup must have filled the section without showing any message box.
            Assert.Empty(ui.Messages)
        End Using
        ' The order matches the names read above, with the year last.
        Assert.Equal({"TR-01", "TPAF01", "0X2XTXZ0X5X0X3X2X1X0", "POL-778812", "Seguros del Bajío", "C2", "JAL4521", "2019"}, shown)
    End Sub

    <Fact>
    Public Sub Concepts_AddEditDelete_KeepTheTotals()
        SetUpUserData()
        Dim totals As New List(Of String)
        Using ui As New UiDriver()
            NewWaybill(ui, Sub(f)
                               ' Reads subtotal, VAT and total with two decimals in the invariant
                               ' culture, so the expected strings use a dot whatever the machine's
                               ' culture.
                               Dim read = Sub() totals.Add(String.Join(" ", {"SubtotalTextEdit", "IVACalculadoTextEdit", "TotalAPagarTextEdit"}.Select(Function(n) Part(Of SpinEdit)(f, n).Value.ToString("0.00", Globalization.CultureInfo.InvariantCulture))))
                               ' 2 × 1500 at 16 % gives a subtotal of 3000 and VAT of 480.
                               AddConcept(ui, f, "2", "1500", "16")
                               ' 1 × 500 at 0 % adds 500 to the subtotal and nothing to the VAT,
                               ' so the first reading is 3500, 480 and 3980.
                               AddConcept(ui, f, "1", "500", "0")
                               read()
                               ' The second line is edited to 3 x 500 with 16 % VAT, then the first is deleted.
                               Part(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "ConceptosGridView").FocusedRowHandle = 1
                               Modal(ui, Sub(inner) inner.OnForm(Of ConceptoForm)(Sub(c)
                                                                                      ' The dialog opens with the line's values, so only
                                                                                      ' quantity and VAT are typed. 3 × 500 = 1500 at 16 %
                                                                                      ' gives VAT of 240, so the totals become 4500, 720
                                                                                      ' and 5220.
                                                                                      Type(c, "CantidadSpinEdit", "3")
                                                                                      Type(c, "IVAPorcientoSpinEdit", "16")
                                                                                      Click(c, "AceptarBarButtonItem")
                                                                                  End Sub),
                                     Sub() Click(f, "ConcEditarSimpleButton"))
                               read()
                               ' Row handle 0 is the first line, 2 × 1500. Deleting it leaves
                               ' 1500, 240 and 1740.
                               Part(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "ConceptosGridView").FocusedRowHandle = 0
                               ' Any confirmation the delete asks for is answered by the driver's
                               ' Answer through the inner driver.
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "ConcBorrarSimpleButton"))
                               read()
                               f.Close()
                           End Sub)
        End Using
        Assert.Equal({"3500.00 480.00 3980.00", "4500.00 720.00 5220.00", "1500.00 240.00 1740.00"}, totals)
    End Sub

    <Fact>
    Public Sub EntryOrExit_SurvivesAReload()
        Dim serie = SetUpUserData()
        Using ui As New UiDriver()
            ' Index 1 is tried first, then 0; each pass saves a new draft and reopens it.
            For Each direction In {1, 0}
                NewWaybill(ui, Sub(f)
                                   FillHeader(ui, f)
                                   ' The international transport box is checked first, on the
                                   ' assumption that the entry or exit editors depend on it.
                                   Part(Of CheckEdit)(f, "TranspInternacionalCheckEdit").Checked = True
                                   Part(Of ComboBoxEdit)(f, "EntradaSalidaComboBoxEdit").SelectedIndex = direction
                                   ' The route is looked up with the typed key 01 before the draft
                                   ' is saved.
                                   Lookup(ui, f, "ViaEntradaSalidaButtonEdit", "01")
                                   Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBorradorBarButtonItem"))
                               End Sub)
                Dim shown As String = Nothing
                ' SavedIds is sorted by Id, so Last() is the draft saved in this pass.
                Reopen(ui, serie, SavedIds().Last(), Sub(f)
                                                         Assert.True(Part(Of CheckEdit)(f, "TranspInternacionalCheckEdit").Checked)
                                                         shown = Part(Of ComboBoxEdit)(f, "EntradaSalidaComboBoxEdit").Text
                                                     End Sub)
                ' Index 1 of the combo shows Salida and index 0 shows Entrada; the test checks
                ' that the same choice comes back after reopening.
                Assert.Equal(If(direction = 1, "Salida", "Entrada"), shown)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AirWaybill_StationTypesPickedFromTheirCatalog_SavedFinalAndReopened()
        Dim serie = SetUpUserData()
        Using ui As New UiDriver()
            NewWaybill(ui, Sub(f)
                               ' The origin station key EA002 and destination key EA001 are looked
                               ' up from the catalog; FillStations gives them types 01 and 03.
                               FillUpToTheTransport(ui, f, "EA002", "EA001")
                               ' The air transport section: catalog permit, free-text permit
                               ' number and guide number, and a carrier code from the catalog.
                               Lookup(ui, f, "TAPermisoSCTButtonEdit", "TPTA01")
                               Type(f, "TANumPermisoSCTTextEdit", "TA-2024-0117")
                               Type(f, "TANumeroGuiaTextEdit", "139-12345675")
                               Lookup(ui, f, "TACodigoTransportistaButtonEdit", "CA002")
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBarButtonItem"))
                           End Sub, eTipoTransporte.Aereo)
            Dim id = SavedIds().Single()
            Assert.Contains($"Operación guardada correctamente: Id ({id})", ui.Messages)
            Reopen(ui, serie, id, Sub(f)
                                      ' The station types come back as the keys picked on the
                                      ' lookup, 01 for the origin and 03 for the destination.
                                      Assert.Equal("01", Text(Part(Of CTRL_Ubicacion)(f, "CtrL_UbicacionOrigen"), "TipoEstacionButtonEdit"))
                                      Assert.Equal("03", Text(Part(Of CTRL_Ubicacion)(f, "CtrL_UbicacionDestino"), "TipoEstacionButtonEdit"))
                                      Assert.Equal("CA002", Text(f, "TACodigoTransportistaButtonEdit"))
                                  End Sub, eTipoTransporte.Aereo)
        End Using
    End Sub

    <Fact>
    Public Sub RailWaybill_RightOfWayAndCarWithItsContainer_SavedAndReopened()
        Dim serie = SetUpUserData()
        Using ui As New UiDriver()
            NewWaybill(ui, Sub(f)
                               ' In rail mode, FillStations looks up only the station numbers
                               ' EF001 and EF002, with no station type.
                               FillUpToTheTransport(ui, f, "EF001", "EF002")
                               Lookup(ui, f, "TFTipoDeServicioButtonEdit", "TS02")
                               ' One right of way, with a paid distance of 120.5, added through
                               ' RightOfWayForm.
                               Modal(ui, Sub(inner) inner.OnForm(Of RightOfWayForm)(Sub(d)
                                                                                        Lookup(inner, d, "TipoDerechoDePasoButtonEdit", "CDP002")
                                                                                        Type(d, "KilometrajePagadoSpinEdit", "120.5")
                                                                                        Click(d, "AceptarBarButtonItem")
                                                                                    End Sub),
                                     Sub() Click(f, "TFDerPasoAgregarSimpleButton"))
                               ' One rail car with a net weight of 42.5, edited in
                               ' RailCarEditForm.
                               Modal(ui, Sub(inner) inner.OnForm(Of RailCarEditForm)(Sub(c)
                                                                                         Lookup(inner, c, "TipoCarroButtonEdit", "TC07")
                                                                                         Type(c, "MatriculaCarroTextEdit", "KCSM 123456")
                                                                                         Type(c, "GuiaCarroTextEdit", "G-778")
                                                                                         Type(c, "ToneladasNetasCarroSpinEdit", "42.5")
                                                                                         ' The container dialog opens from inside the car
                                                                                         ' dialog's step, so it gets a driver nested one more
                                                                                         ' level, built from the car's driver.
                                                                                         Modal(inner, Sub(inner2) inner2.OnForm(Of xCPC280010)(Sub(k)
                                                                                                                                                  Lookup(inner2, k, "TipoContenedorButtonEdit", "TC02")
                                                                                                                                                  Type(k, "PesoContenedorVacioSpinEdit", "3.8")
                                                                                                                                                  Type(k, "PesoNetoMercanciaSpinEdit", "26.5")
                                                                                                                                                  Click(k, "AceptarBarButtonItem")
                                                                                                                                              End Sub),
                                                                                               Sub() Click(c, "AgregarSimpleButton"))
                                                                                         ' The car is accepted only after its container has
                                                                                         ' been added, so the container is saved as part of
                                                                                         ' the car.
                                                                                         Click(c, "AceptarBarButtonItem")
                                                                                     End Sub),
                                     Sub() Click(f, "TFCarrosAgregarSimpleButton"))
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBarButtonItem"))
                           End Sub, eTipoTransporte.Ferroviario)
            Dim id = SavedIds().Single()
            Assert.Contains($"Operación guardada correctamente: Id ({id})", ui.Messages)

            Reopen(ui, serie, id, Sub(f)
                                      Assert.Equal("TS02", Text(f, "TFTipoDeServicioButtonEdit"))
                                      Assert.Equal("EF001", Text(Part(Of CTRL_Ubicacion)(f, "CtrL_UbicacionOrigen"), "NumEstacionButtonEdit"))
                                      ' Grid rows are read late-bound by property name straight
                                      ' from the bound list, without depending on the row's type.
                                      Dim derecho = DirectCast(Part(Of DevExpress.XtraGrid.GridControl)(f, "TFDerechosDePasoGridControl").DataSource, IList).Cast(Of Object).Single()
                                      Assert.Equal("CDP002", derecho.TipoDerechoDePaso)
                                      Assert.Equal(120.5D, CDec(derecho.KilometrajePagado))
                                      Dim carro = DirectCast(Part(Of DevExpress.XtraGrid.GridControl)(f, "TFCarrosGridControl").DataSource, IList).Cast(Of Object).Single()
                                      Assert.Equal("KCSM 123456", carro.MatriculaCarro)
                                      Assert.Equal(42.5D, CDec(carro.ToneladasNetasCarro))
                                      ' The car's container list comes back nested within the car;
                                      ' a single container is expected.
                                      Dim contenedor = DirectCast(carro.Contenedores, IList).Cast(Of Object).Single()
                                      Assert.Equal("TC02", contenedor.TipoContenedor)
                                      Assert.Equal(26.5D, CDec(contenedor.PesoNetoMercancia))
                                  End Sub, eTipoTransporte.Ferroviario)
        End Using
    End Sub

    <Fact>
    Public Sub IntermediateStops_AddedEditedDeleted_KeepTheTotalDistance_AndSurviveAReload()
        Dim serie = SetUpUserData()
        Dim totals As New List(Of String)
        Using ui As New UiDriver()
            NewWaybill(ui, Sub(f)
                               FillHeader(ui, f)
                               AddConcept(ui, f, "1", "1500", "16")
                               FillLocations(ui, f)
                               ' Destination 540 km; a stop of 100 km, an origin stop, the stop edited to 150, the origin stop deleted.
                               ShowTab(f, "LayoutControlGroup24", "TabbedControlGroup4")
                               ' A destination-side stop at location 000002 with 100 km: 540 + 100
                               ' = 640.
                               AddStop(ui, f, "UbicAgregarDestinoSimpleButton", "000002", "100")
                               ' An origin-side stop with no distance typed, so the total stays at
                               ' 640, which is the first reading.
                               AddStop(ui, f, "UbicAgregarOrigenSimpleButton", "000001", Nothing)
                               totals.Add(Text(f, "TotalDIstanciaRecorridaSpinEdit"))
                               ' Row 0 is the 100 km stop. Editing it to 150 gives 540 + 150 =
                               ' 690, the second reading.
                               Part(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "UbicacionesGridView").FocusedRowHandle = 0
                               Modal(ui, Sub(inner) inner.OnForm(Of UbicacionForm)(Sub(u)
                                                                                       Type(Part(Of CTRL_Ubicacion)(u, "CtrL_Ubicacion1"), "DistanciaRecorridaSpinEdit", "150")
                                                                                       Click(u, "AceptarBarButtonItem")
                                                                                   End Sub),
                                     Sub() Click(f, "UbicEditarSimpleButton"))
                               totals.Add(Text(f, "TotalDIstanciaRecorridaSpinEdit"))
                               ' Row 1 is the origin stop; removing it leaves the total at 690 and
                               ' a single row.
                               Part(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "UbicacionesGridView").FocusedRowHandle = 1
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "UbicBorrarSimpleButton"))
                               Assert.Equal(1, Rows(f, "UbicacionesGridControl"))
                               ' Uses the default single 480 goods line.
                               AddGoods(ui, f)
                               FillRoad(ui, f)
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBarButtonItem"))
                           End Sub)
            Dim id = SavedIds().Single()
            Assert.Contains($"Operación guardada correctamente: Id ({id})", ui.Messages)
            ' The check covers every message collected, the nested dialogs included, since each
            ' Modal copies its messages to ui.
            Assert.DoesNotContain(ui.Messages, Function(m) m.Contains("_Click:"))

            Reopen(ui, serie, id, Sub(f)
                                      ' After reopening, the single stop must be the edited one,
                                      ' at location 000002 with 150 km.
                                      Dim parada = DirectCast(Part(Of DevExpress.XtraGrid.GridControl)(f, "UbicacionesGridControl").DataSource, IList).Cast(Of Object).Single()
                                      Assert.Equal("000002", parada.IDUbicacion)
                                      Assert.Equal(150D, CDec(parada.DistanciaRecorrida))
                                      ' The reopened form gives the same 690, so the total is
                                      ' derived again from the saved stops or stored with them.
                                      totals.Add(Text(f, "TotalDIstanciaRecorridaSpinEdit"))
                                  End Sub)
        End Using
        ' 640 after adding, 690 after the edit and the delete, and 690 again after reopening.
        Assert.Equal({"640", "690", "690"}, totals)
    End Sub

End Class
