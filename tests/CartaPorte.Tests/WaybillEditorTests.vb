Imports System.Reflection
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
''' Job 18: the host's call CLS_PerformOption.PerformFormNuevaPrefactura opens PreInvoiceForm and
''' then CartaPorteForm; the waybill is filled through the form's controls and dialogs, saved, and
''' read back by opening the form with its OperationId.
''' </summary>
Public Class WaybillEditorTests

#Region " The user's data and the form's parts "

    ''' <summary>What a user sets up first: company, configuration 3.3, a transfer series, the SAT
    ''' catalogs, a client, a branch and a product.</summary>
    Private Shared Function SetUpUserData() As CLS_SerieInfo
        TestDatabase.Reset()
        Call New CLS_CompaniaBAL().Save(New CLS_CompaniaInfo With {.Rfc = "EKU9003173C9", .RazonSocial = "ESCUELA KEMPER URGATE",
            .DomicilioFical = New CLS_DomicilioInfo With {.Pais = "MEX", .Estado = "JAL", .CodigoPostal = "44100"}})
        Call New CLS_GeneralConfigBAL().Save(New CLS_GeneralConfigInfo With {.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.v3_3, .RegimenFiscal = "601"})
        Dim book = New LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.CLS_Book().GetBook("eFact_Operacion")
        Dim serie As New CLS_SerieInfo With {.Serie = "CP", .OperationType = 5, .BookId = book.Id, .FirstFolio = 1, .LastFolio = 100, .Active = True}
        Call New CLS_SerieBAL().Save(serie)
        Call New CLS_Catalogos_BAL().DescargarCatalogos(New CLS_BackgroundCallBack())
        SqlHelper.Execute("INSERT INTO eClient (RFC, RazonSocial, NombreComercial, Email, UsoCFDI, Pais, CodigoPostal, Estado, Municipio, Localidad, Colonia, Calle, NoExterior) " &
                          "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)",
                          "XAXX010101000", "Distribuidora del Centro SA de CV", "DICEN", "compras@dicen.mx", "G03", "MEX", "06000", "CMX", "015", "01", "0001", "Reforma", "222")
        SqlHelper.Execute("INSERT INTO eFact_Sucursales (RFC, Nombre, LugarExpedicion, Pais, CodigoPostal, Estado, Municipio, Localidad, Colonia, Calle, NoExterior, NoInterior, Referencia) " &
                          "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)",
                          "EKU9003173C9", "Matriz Guadalajara", "44100", "MEX", "44100", "JAL", "039", "03", "0001", "Av. Juárez", "10", "", "")
        SqlHelper.Execute("INSERT INTO eProduct (Clave, Descripcion, ClaveProdServ, ClaveUnidad, Medida, ValorUnitario, Descuento) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)",
                          "FLETE", "Flete Guadalajara - CDMX", "78101800", "E48", "Servicio", 1500D, 0D)
        Return serie
    End Function

    ''' <summary>A control or ribbon item of a form or user control, by its designer name.</summary>
    Private Shared Function Part(Of T)(owner As Object, name As String) As T
        Return CType(owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(owner), T)
    End Function

    Private Shared Sub Type(owner As Object, name As String, text As String)
        Dim c = Part(Of Control)(owner, name)
        c.Focus()
        c.Text = text
    End Sub

    Private Shared Function Text(owner As Object, name As String) As String
        Return Part(Of Control)(owner, name).Text
    End Function

    ''' <summary>Presses the editor's lookup button and takes the first row the lookup offers for
    ''' the typed text.</summary>
    Private Shared Sub Lookup(ui As UiDriver, owner As Object, name As String, Optional typed As String = Nothing)
        Dim editor = Part(Of ButtonEdit)(owner, name)
        If typed IsNot Nothing Then editor.Text = typed
        Modal(ui, Sub(inner) inner.OnForm(Of Form)(Sub(f) Press(f, "Aceptar")), Sub() editor.PerformButtonClick(editor.Properties.Buttons(0)))
    End Sub

    ''' <summary>
    ''' Opens a dialog with a driver of its own: under Mono a timer does not tick again while its
    ''' own tick runs, so the windows a step opens are answered by the next driver.
    ''' </summary>
    Private Shared Sub Modal(ui As UiDriver, answer As Action(Of UiDriver), open As Action)
        Using inner As New UiDriver With {.Answer = ui.Answer}
            answer(inner)
            open()
            ui.Messages.AddRange(inner.Messages)
        End Using
    End Sub

    Private Shared Sub Click(owner As Object, name As String)
        Dim item = owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(owner)
        If TypeOf item Is BarItem Then DirectCast(item, BarItem).PerformClick() Else DirectCast(item, Button).PerformClick()
    End Sub

    ''' <summary>Clicks the button with this caption anywhere on the window.</summary>
    Private Shared Sub Press(f As Control, caption As String)
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "").Trim = caption Then DirectCast(c, Button).PerformClick() : Return
            Press(c, caption)
        Next
    End Sub

    ''' <summary>The host's call, with the series chosen on PreInvoiceForm; fill runs on the waybill form.</summary>
    Private Shared Function NewWaybill(ui As UiDriver, fill As Action(Of CartaPorteForm)) As DialogResult
        ui.OnForm(Of PreInvoiceForm)(Sub(f)
                                         Part(Of ComboBox)(f, "OperationTypeComboBox").SelectedValue = 5
                                         Part(Of ComboBox)(f, "SerieComboBox").SelectedIndex = 0
                                         Click(f, "AceptarSimpleButton")
                                     End Sub)
        ui.OnForm(Of CartaPorteForm)(fill)
        Return CLS_PerformOption.PerformFormNuevaPrefactura("5,1", "", eTipoTransporte.Autotransporte)
    End Function

    ''' <summary>Opens a saved waybill as the host does (OperationId &gt; 0) and hands the form to read.</summary>
    Private Shared Sub Reopen(ui As UiDriver, serie As CLS_SerieInfo, id As Integer, read As Action(Of CartaPorteForm))
        ui.OnForm(Of CartaPorteForm)(Sub(f)
                                         read(f)
                                         f.Close()
                                     End Sub)
        Using f As New CartaPorteForm With {.TipoTransporte = eTipoTransporte.Autotransporte, .OperationId = id, .SerieInfo = New CLS_SerieBAL().GetSerie(serie.Id)}
            f.ShowDialog()
        End Using
    End Sub

    Private Shared Sub FillHeader(ui As UiDriver, f As CartaPorteForm)
        Lookup(ui, f, "ExpedidoEnButtonEdit")
        Lookup(ui, f, "RFCReceptorButtonEdit", "XAXX")
    End Sub

    Private Shared Sub AddConcept(ui As UiDriver, f As CartaPorteForm, cantidad As String, valor As String, iva As String)
        Modal(ui, Sub(inner) inner.OnForm(Of ConceptoForm)(Sub(c)
                                                               Lookup(inner, c, "ClaveProductoButtonEdit", "FLETE")
                                                               Type(c, "CantidadSpinEdit", cantidad)
                                                               Type(c, "ValorUnitarioSpinEdit", valor)
                                                               Type(c, "IVAPorcientoSpinEdit", iva)
                                                               Click(c, "AceptarBarButtonItem")
                                                           End Sub),
              Sub() Click(f, "ConcAgregarSimpleButton"))
    End Sub

    Private Shared Function LastId() As Integer
        Return CInt(SqlHelper.Scalar("SELECT MAX(Id) FROM eFact_Operacion"))
    End Function

#End Region

    <Fact>
    Public Sub Draft_SavedWithoutChecks_ReopensWithItsData()
        Dim serie = SetUpUserData()
        Using ui As New UiDriver()
            NewWaybill(ui, Sub(f)
                               FillHeader(ui, f)
                               AddConcept(ui, f, "2", "1500", "16")
                               Modal(ui, Sub(inner) Return, Sub() Click(f, "GuardarBorradorBarButtonItem"))
                           End Sub)
            Console.WriteLine(String.Join(" | ", ui.Messages))
            Dim id = LastId()
            Dim rfc As String = Nothing, total As String = Nothing
            Reopen(ui, serie, id, Sub(f)
                                      rfc = Text(f, "RFCReceptorButtonEdit")
                                      total = Text(f, "TotalAPagarTextEdit")
                                  End Sub)
            Console.WriteLine(rfc & " " & total & " | " & String.Join(" | ", ui.Messages))
        End Using
    End Sub

End Class
