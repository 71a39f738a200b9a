Imports CartaPorte.Classes
Imports CartaPorte.Forms
Imports CartaPorteWinForms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports Xunit

''' <summary>Pending pre-invoices issued from CPAG, then listed among the issued vouchers of CPAH.</summary>
Public Class PendingEmissionTests
    ''' <summary>
    ''' The sample certificate files are read from Outside/SAT/SampleCSD under the test run's base
    ''' directory.
    ''' </summary>
    Private Shared ReadOnly CsdFolder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outside", "SAT", "SampleCSD")

    <Fact>
    Public Sub SavedPreInvoice_IsPendingAndPreselected_IsIssuedWithTheSeriesNextFolio_ThenListedAsIssued()
        TestDatabase.Reset()
        ' A valid certificate and a series are set up so CPAG can open. Of the three operations,
        ' only the two that are not drafts should be listed as pending.
        SaveCertificate(expired:=False)
        Dim serie = SaveSerie(nextFolio:=12)
        Dim draftId = SaveOperation(serie, isDraft:=True)
        Dim otherId = SaveOperation(serie, isDraft:=False)
        Dim id = SaveOperation(serie, isDraft:=False)

        Dim pending As New List(Of Integer), focused As Integer, afterIssue As Integer = -1
        Using ui As New UiDriver()
            ui.OnForm(Of PendingEmissionForm)(
                Sub(f)
                    Dim view = GridOf(f)
                    ' Reads the Id of every data row in display order.
                    pending = Enumerable.Range(0, view.DataRowCount).Select(Function(i) CInt(view.GetRowCellValue(i, "Id"))).ToList()
                    focused = CInt(view.GetFocusedRowCellValue("Id"))
                    ' Clicked once this step has returned, so that the driver's timer answers the result message.
                    f.BeginInvoke(New Action(Sub()
                                                 f.RibbonControl.Items.First(Function(b) b.Caption = "Emitir").PerformClick()
                                                 ' After issuing, the issued pre-invoice leaves the
                                                 ' list, so the count drops from 2 to 1.
                                                 afterIssue = view.DataRowCount
                                                 f.Close()
                                             End Sub))
                End Sub)
            ' Opens the pending list with id passed as the row to preselect. "5,1" and the empty
            ' string are passed as given.
            CLS_PerformOption.PerformPendientesPorEmitir(Nothing, "5,1", String.Empty, id)
            ' Both saved pre-invoices are listed in the order they were created; the draft is not.
            Assert.Equal({otherId, id}, pending.ToArray())
            Assert.DoesNotContain(draftId, pending)
            Assert.Equal(id, focused)
            Assert.Equal(1, afterIssue)
            Assert.Single(ui.Messages)
            ' The series was saved with next folio 12, so the issued voucher gets folio 12.
            Assert.StartsWith(String.Format("Prefactura {0} emitida con serie CPT folio 12.", id), ui.Messages(0))
        End Using

        Dim issued As DataRow = Nothing
        Using ui As New UiDriver()
            ui.OnForm(Of IssuedVouchersForm)(
                Sub(f)
                    Dim view = GridOf(f)
                    ' Taken only when exactly one voucher is listed. Otherwise issued stays
                    ' Nothing and the NotNull check fails.
                    If view.DataRowCount = 1 Then issued = view.GetDataRow(0)
                    f.Close()
                End Sub)
            CLS_PerformOption.PerformComprobantesEmitidos(Nothing, "CPT")
            Assert.Empty(ui.Messages)
        End Using
        Assert.NotNull(issued)
        Assert.Equal(12, CInt(issued("Folio")))
        ' The UUID must be 36 characters of uppercase hex digits and dashes.
        Assert.Matches("^[0-9A-F-]{36}$", CStr(issued("UUID")))
        ' Issuing advanced the series' next folio from 12 to 13.
        Assert.Equal(13, New CLS_SerieBAL().GetSerie(serie.Id).NextFolio)
    End Sub

    <Theory>
    <InlineData("expired", "Su certificado ha expirado. Favor de configurar nuevo certficado.")>
    <InlineData("absent", "No cuenta con ningun certificado activo. Favor de configurar certficado.")>
    <InlineData("noseries", "No cuenta con SERIE/FOLIOS configurados. Configure nueva serie y folios.")>
    Public Sub Cpag_WithoutValidCertificateOrSeries_StopsWithItsMessage(setup As String, message As String)
        TestDatabase.Reset()
        ' Each case removes exactly one prerequisite: a valid certificate (expired or absent) or
        ' the series.
        If setup <> "absent" Then SaveCertificate(expired:=setup = "expired")
        If setup <> "noseries" Then SaveSerie(nextFolio:=1)
        Dim opened As Boolean = False
        Using ui As New UiDriver()
            ui.OnForm(Of PendingEmissionForm)(Sub(f)
                                                  opened = True
                                                  f.Close()
                                              End Sub)
            Call New CLS_MenuOption("CPAG").PerformOption()
            Assert.Equal({message}, ui.Messages.ToArray())
        End Using
        ' CPAG stops with its message before the pending form ever opens.
        Assert.False(opened)
    End Sub

    Private Shared Sub SaveCertificate(expired As Boolean)
        Dim bal As New CLS_CertificadoBAL()
        Dim info = bal.ReadCertificateFiles(IO.Path.Combine(CsdFolder, "EKU9003173C9.cer"), IO.Path.Combine(CsdFolder, "EKU9003173C9.key"), "12345678a")
        If expired Then
            ' Valid from two years ago until yesterday, so the saved certificate is already
            ' expired.
            info.ValidFrom = Date.Now.AddYears(-2)
            info.ValidTo = Date.Now.AddDays(-1)
        End If
        bal.Save(info)
    End Sub

    Private Shared Function SaveSerie(nextFolio As Integer) As CLS_SerieInfo
        ' Series CPT with folios 1 to 50 and operation type 5; each test chooses the next folio.
        Dim info As New CLS_SerieInfo With {.Serie = "CPT", .OperationType = 5, .FirstFolio = 1, .LastFolio = 50, .NextFolio = nextFolio}
        Call New CLS_SerieBAL().Save(info)
        Return info
    End Function

    Private Shared Function SaveOperation(serie As CLS_SerieInfo, isDraft As Boolean) As Integer
        Dim info As New CLS_OperacionInfo With {.Serie = serie, .IsDraft = isDraft, .Moneda = "MXN", .Subtotal = 1000D, .TotalIva = 160D, .TotalImporte = 1160D, .GranTotal = 1160D}
        info.Receptor.Rfc = "XAXX010101000"
        info.Receptor.RazonSocial = "PUBLICO EN GENERAL"
        ' Returns the stored operation's id, which the tests compare with the grid's Id column.
        Return New CLS_OperacionBAL().Save(0, info)
    End Function

    Private Shared Function GridOf(root As Control) As GridView
        ' Takes the first GridControl found under the form and treats its main view as a GridView;
        ' the cast fails if the view is of another kind.
        Return CType(UiDriver.AllControls(root).OfType(Of GridControl)().First().MainView, GridView)
    End Function
End Class
