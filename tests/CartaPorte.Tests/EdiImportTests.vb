Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit
Imports CartaPorte.Forms
Imports CartaPorteCore.BusinessLayer
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

''' <summary>CPAT: import of EDI Carta Porte XML files through CartaPorteImportForm and its BAL.</summary>
Public Class EdiImportTests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "edi_" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' xUnit creates a new instance of this class for every test, so this setup and Dispose run
    ''' around each test method on its own.
    ''' </summary>
    Public Sub New()
        Call New LORVAVEX.PROCNASA.BusinessLayer.AssemblyCheckBusiness().ExecuteAssemblyBookStructure()
        ' The import stores each file as a waybill of the active transfer series.
        Dim tipos As New CLS_TipoComprobanteBAL
        ' A series counts only if it is active and its operation type maps to a voucher type whose
        ' operation is Traslado. The null-conditional turns a type with no voucher type into a
        ' non-match instead of throwing.
        If Not New CLS_SerieBAL().GetSeries().Any(Function(s) s.Active AndAlso tipos.GetTipoComprobante(s.OperationType)?.TipoOperacion = TipoOperacion.Traslado) Then
            ' Without such a series the import has nowhere to store the waybill, so one is
            ' created: series "EDI", operation type 5, book id looked up for eFact_Operacion, last
            ' folio 100.
            Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {.Serie = "EDI", .OperationType = 5, .BookId = New CLS_Book().GetId("eFact_Operacion"), .LastFolio = 100})
        End If
        ' Dispose deletes this folder with everything in it, so tests may write files and
        ' subfolders into it freely.
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes subfolders, such as "sub" written by the folder test.
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>The sample file shipped with the tests (Data/ beside this source file).</summary>
    Private Shared Function Sample(<CallerFilePath> Optional source As String = "") As String
        ' CallerFilePath makes the compiler pass this source file's path, so the sample is found
        ' in the Data folder next to the source rather than under the run directory. Passing an
        ' explicit argument would change that.
        Return Path.Combine(Path.GetDirectoryName(source), "Data", "CartaPorte_Autotransporte.xml")
    End Function

    Private Shared Function Count(table As String) As Long
        ' Counts taken before and after an import show whether rows were stored. The table name is
        ' interpolated into the SQL, so callers pass only literal table names.
        Return Convert.ToInt64(SqlHelper.Scalar($"SELECT COUNT(*) FROM {table}"))
    End Function

    Private Shared Function Member(form As Form, name As String) As Object
        ' Reads a form member by its designer name, public or not. A wrong name makes GetProperty
        ' return Nothing, and the GetValue call then fails with a NullReferenceException.
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form)
    End Function

    Private Shared Sub Click(form As Form, item As String)
        ' Fires the bar item as a user's click would, which runs the form's handler for that item.
        CType(Member(form, item), DevExpress.XtraBars.BarItem).PerformClick()
    End Sub

    Private Shared Function Grid(form As Form) As DataTable
        ' The validated-files grid is bound to a DataTable, and each file's result columns are
        ' read from its rows.
        Return CType(CType(Member(form, "ValidatedFilesGridControl"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
    End Function

    ''' <summary>Answers the host's file or folder picker (a Mono common dialog) with a path.</summary>
    Private Shared Sub AnswerPicker(dialogForm As Form, path As String)
        ' The picker form's private owner field tells which common dialog is showing, a folder
        ' browser or a file dialog.
        Dim owner As Object = dialogForm.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogForm)
        If TypeOf owner Is FolderBrowserDialog Then
            CType(owner, FolderBrowserDialog).SelectedPath = path
            ' For a folder browser, setting the path and closing with OK is enough.
            dialogForm.DialogResult = DialogResult.OK
        Else
            ' The file dialog takes what is typed in its file-name box when Open is pressed.
            dialogForm.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
            ' Mnemonic ampersands are stripped before comparing, so "&Open" matches "Open".
            dialogForm.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
        End If
    End Sub

    <Fact>
    Public Sub GoodFileThroughTheFormIsStoredAndReportedImported()
        ' Installs a WinForms synchronization context on the test thread. Code that captures
        ' SynchronizationContext.Current then posts back to this thread, where UiDriver.Pump
        ' processes the messages.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' Baseline for the final check, which expects exactly one more complement row.
        Dim before As Long = Count("CP_Complemento")
        Using form As New CartaPorteImportForm()
            form.Show()
            ' Pumps messages so the shown form finishes loading before any of its items are
            ' clicked.
            UiDriver.Pump()
            Using ui As New UiDriver()
                ' Registered before the click: the picker that the click opens is answered with
                ' the sample file's path.
                ui.OnForm(Of Form)(Sub(f) AnswerPicker(f, Sample()))
                Click(form, "ImportXMLBarButtonItem")
                ' One chosen file gives exactly one validated row before anything is imported.
                Assert.Equal(1, Grid(form).Rows.Count)
                Click(form, "StartImportBarButtonItem")
            End Using
            Dim row As DataRow = Grid(form).Rows(0)
            ' The row's ResultMessage is the failure text, so a failed import shows its reason.
            Assert.True(CStr(row("IsImport")) = "1", CStr(row("ResultMessage")))
            Assert.Equal("CCCBCD94-870A-4332-A52A-A52AA52AA52A", CStr(row("IdentificadorUUID")))
            Assert.Equal("RBA0101015T2", CStr(row("S_RFCRemitente")))
            Assert.Equal("GUIA-2024-0001", CStr(row("S_NumeroGuiaIdentificacion")))
        End Using
        Assert.Equal(before + 1, Count("CP_Complemento"))

        ' The stored waybill reads back with the file's complement.
        Dim id As Integer = Convert.ToInt32(SqlHelper.Scalar("SELECT MAX(OperacionId) FROM CP_Complemento"))
        Dim bal As New CartaPorteCore.BusinessLayer.CLS_OperacionCartaPorte_BAL
        ' The book id comes from the stored operation's series and is needed to load its data set.
        Dim bookId As Integer = New CLS_OperacionBAL().GetOperacion(id).Serie.BookId
        ' Loads the data set for that book and operation, then builds the complement object from
        ' it. The counts and values below are those of the sample file.
        Dim cp = bal.GetOperacionCartaPorte(bal.GetOperacionCartaPorteDataSet(bookId, id))
        Assert.Equal(2, cp.Ubicaciones.Count)
        Assert.Equal(2, cp.Mercancias.Count)
        Assert.Equal(1050.5D, cp.TotalDistanciaRecorrida)
        Assert.Equal("501AAA", cp.Transporte.AutotransporteFederal.PlacaVM)
        Assert.Equal("a234567890", cp.FiguraTransporte.Operadores.Single().NumLicencia)
    End Sub

    <Fact>
    Public Sub BadFileIsReportedWithItsReasonAndNothingStored()
        ' Truncated XML: an opening CartaPorte and Ubicaciones element with no closing tags.
        Dim bad As String = Path.Combine(folder, "roto.xml")
        File.WriteAllText(bad, "<CartaPorte Version=""3.1""><Ubicaciones>")
        Dim operations As Long = Count("eFact_Operacion")
        Dim complements As Long = Count("CP_Complemento")

        ' As the form joins them: Deserialize, then ImportDocument with the grid's result table.
        Dim table As New DataTable
        For Each c In {"FileName", "Version", "IdentificadorUUID", "ResultMessage", "FilePath", "IsImport"}
            table.Columns.Add(c)
        Next
        ' Deserialize gives Nothing for malformed XML rather than throwing, and ImportDocument is
        ' still called with that Nothing.
        Dim cp = New EDICartaPorteCore.Funciones.FuncionesEDICP().Deserialize(bad)
        Assert.Null(cp)
        ' The file's row comes back in the returned table, while the table passed in stays empty.
        ' Results must therefore be read from the return value.
        Dim result As DataTable = New CLS_EDICartaPorte_BAL().ImportDocument(bad, cp, table)

        Assert.Equal(1, result.Rows.Count)
        Assert.Equal("0", CStr(result.Rows(0)("IsImport")))
        Assert.Contains("no es un XML válido", CStr(result.Rows(0)("ResultMessage")))
        Assert.Equal(bad, CStr(result.Rows(0)("FilePath")))
        Assert.Equal(0, table.Rows.Count)
        ' Both counts being unchanged shows that neither an operation nor a complement was
        ' written.
        Assert.Equal(operations, Count("eFact_Operacion"))
        Assert.Equal(complements, Count("CP_Complemento"))
    End Sub

    <Fact>
    Public Sub FolderWithTwoFilesGivesTwoRows()
        ' Needed here too, because the folder import runs on a background thread and posts its
        ' rows back to this thread.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        File.Copy(Sample(), Path.Combine(folder, "uno.xml"))
        ' A non-Carta Porte XML placed one level down. Since two rows are expected, the folder
        ' scan must include subfolders.
        File.WriteAllText(Path.Combine(folder, "sub", "dos.xml"), "<Factura />")
        Dim before As Long = Count("CP_Complemento")
        Using form As New CartaPorteImportForm()
            form.Show()
            UiDriver.Pump()
            Using ui As New UiDriver()
                ui.OnForm(Of Form)(Sub(f) AnswerPicker(f, folder))
                Click(form, "DirectoryBarButtonItem")
                ' Two validated rows prove the scan found the file inside the subfolder.
                Assert.Equal(2, Grid(form).Rows.Count)
                Click(form, "StartImportBarButtonItem")
                ' The folder is imported on the background thread; its rows arrive one by one.
                Dim deadline As Date = Date.Now.AddSeconds(30)
                Do While Grid(form).Rows.Count < 2 AndAlso Date.Now < deadline
                    ' Pumps in 100 ms slices so the rows posted by the background thread reach the
                    ' grid.
                    UiDriver.Pump(100)
                Loop
                UiDriver.Pump()
                ' Messages starting with "¿" are confirmation questions and are allowed. Any other
                ' message box fails the test.
                Assert.Empty(ui.Messages.Where(Function(m) Not m.StartsWith("¿")))
            End Using
            ' Rows are keyed by file name. ToDictionary throws on a duplicate name, so a file
            ' reported twice also fails the test.
            Dim rows = Grid(form).Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("FileName")))
            Assert.Equal(2, rows.Count)
            Assert.True(CStr(rows("uno.xml")("IsImport")) = "1", CStr(rows("uno.xml")("ResultMessage")))
            Assert.Equal("0", CStr(rows("dos.xml")("IsImport")))
            ' The rejection reason names the unexpected root element of the file.
            Assert.Contains("<Factura>", CStr(rows("dos.xml")("ResultMessage")))
        End Using
        ' Only uno.xml was stored, so the count rises by one.
        Assert.Equal(before + 1, Count("CP_Complemento"))
    End Sub
End Class
