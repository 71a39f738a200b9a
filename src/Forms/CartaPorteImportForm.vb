' Lists Carta Porte XML files in a grid, either one chosen file or every .xml under a chosen
' folder and its subfolders, and then imports them through the business layer. The listing grid
' holds only FileName and FilePath. Starting the import swaps in the wider result table and shows
' the result columns. A single file is imported at once on the UI thread. A folder is imported on
' a worker thread that reports through the background callback with StepCustom codes, which
' EventCallBackGral turns into splash, progress, grid and message updates. OnlyFile, ImportFolder
' and dtData carry the listing's state into the import step, and CancelProcess lets the folder
' loop stop early.
Imports Evrera.Instructions.ServiceCartaPorte
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Svg
Imports DevExpress.Images
Imports System.Threading
Imports eFacturasCore.CustomErrors.Exceptions
Imports DevExpress.Utils.Extensions
Imports LORVAVEX.MINETRA.Core.Structures
Imports LORVAVEX.MINETRA.WinForms.Common.Extensions
Imports LORVAVEX.MINETRA.WinForms.Controls.LookupCatalog
Imports LORVAVEX.MINETRA.WinForms.UserControls
Imports CartaPorteCore.EntityObjects
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Namespace Forms
Public Class CartaPorteImportForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm
    ''' <summary>
    ''' True after a single file was listed and false after a folder listing; the start button uses
    ''' it to choose between the synchronous single-file import and the threaded folder import.
    ''' </summary>
    Dim OnlyFile As Boolean
    ''' <summary>
    ''' Folder last listed by GetDirectoryFiles; the threaded import scans this folder again rather
    ''' than using its FilePath argument.
    ''' </summary>
    Dim ImportFolder As String

    ''' <summary>
    ''' Points at the listing table after a folder scan, so its row count stays the progress total
    ''' even after the grid is given the result table.
    ''' </summary>
    Dim dtData As DataTable
    Dim LoadingSplash As LORVAVEX.EVRERA.Controls.CTRL_LoadingSplash
    ''' <summary>
    ''' Only true while the result table is shown; the row style colours failed rows only then, not
    ''' during a listing.
    ''' </summary>
    Dim StartImportProcess As Boolean
#Region "CallBack Methods"
    ''' <summary>
    ''' Read by the worker loop before each file; setting it skips the remaining files but does not
    ''' interrupt the file in progress.
    ''' </summary>
    Dim CancelProcess As Boolean
    ''' <summary>
    ''' Carries the worker thread and the event through which it reports back to EventCallBackGral.
    ''' </summary>
    Dim CallBack As LORVAVEX.EVRERA.BackgroundTask.CLS_BackgroundCallBack
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CartaPorteImportForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' bEnableEvents is cleared while a handler runs and restored in Finally, so other handlers
        ' in this form that check it do nothing until this one ends.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                Me.FormNameBarStaticItem.Caption = Me.Name

                ' These paths match the folders that VerifyDirectories creates under the current
                ' working directory.
                PathProcesadasTextEdit.Text = System.Environment.CurrentDirectory & "\EDICartaPorteXML\Procesados"
                PathErrorTextEdit.Text = System.Environment.CurrentDirectory & "\EDICartaPorteXML\Errores"


                VerifyDirectories()
                VisibleFields(False)
                ' The callback and its handler must exist before any folder import starts, since
                ' the worker reports only through them.
                CallBack = New LORVAVEX.EVRERA.BackgroundTask.CLS_BackgroundCallBack()
                AddHandler CallBack.GralCallBack, AddressOf EventCallBackGral
                dtData = New DataTable
                LoadingSplash = New LORVAVEX.EVRERA.Controls.CTRL_LoadingSplash(Me, LORVAVEX.EVRERA.Controls.CTRL_LoadingSplash.eLoadingType.Circular)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If


    End Sub
    ''' <summary>
    ''' Dispatches worker reports by their StepCustom code; unknown codes are ignored. For PROGRESS
    ''' with IntValue 4 and 10 listed rows, it shows "Procesando 5/10" and sets the bar to 100*4/10
    ''' = 40; Math.Max keeps the divisor at least 1 when the listing is empty.
    ''' </summary>
    Private Sub EventCallBackGral(sender As Object, e As LORVAVEX.EVRERA.BackgroundTask.CLS_BackgroundResponse)
        Try

            Select Case e.Response.StepCustom

                Case "SHOWMSSG"
                    MessageBox.Show(e.Response.MssgGral, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case "SHOWSPLASH"
                    LoadingSplash.Show(e.Response.MssgGral, e.Response.MssgDet)
                Case "PROGRESS"
                    LoadingSplash.SetDescription($"Procesando {e.Response.IntValue + 1}/{dtData.Rows.Count}")
                    LoadingSplash.SetProgressValue(CInt(100 * (e.Response.IntValue) / Math.Max(1, dtData.Rows.Count)))

                Case "UPDATEGRID"
                    ' Only the first row of the reported table is copied into the grid's current
                    ' table, which by then is the result table made by CreateSourceTable.
                    If e.Response.TableValue IsNot Nothing AndAlso e.Response.TableValue.Rows(0) IsNot Nothing Then

                        TryCast(ValidatedFilesGridControl.DataSource, DataTable).ImportRow(e.Response.TableValue.Rows(0))
                    End If

                Case "HIDESPLASH"
                    LoadingSplash.Hide()
                Case "PROGRAMMESSAGE"
                    SetProgramMessage(e.Response.MssgGral)

            End Select

        Catch ex As Exception
            MessageBox.Show($"EventCallBackGral: {ex.Message}")
        End Try


    End Sub
    Private Sub ImportXMLBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportXMLBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try


                ' The dialog's result is treated as "no file" when it is null, empty or
                ' whitespace.
                Dim File As String = CLS_FileAccess.PerformOpenFileDialog("Carga de xml", "xml files (*.xml)|*.xml", ".xml")
                If Not String.IsNullOrWhiteSpace(File) Then
                    Dim Result As DialogResult = MessageBox.Show("¿Desea Cargar el archivo seleccionado?" & vbNewLine & File.Trim, "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                    If Result = DialogResult.Yes Then
                        VisibleFields(False)
                        ' The grid gets the two-column listing table first, so ImportDocumentGrid
                        ' has a table to build its row for.
                        ValidatedFilesGridControl.DataSource = CreateSourceTableInitial()
                        ImportDocumentGrid(File)
                        ValidatedFilesGridView.OptionsView.ShowPreview = False
                        CancelProcess = False
                        ' OnlyFile is set only after the row was added; if that step throws, the
                        ' flag keeps its earlier value.
                        OnlyFile = True
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message + vbNewLine + ex.StackTrace, "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    Private Sub DirectoryBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DirectoryBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim DirectoryName As String = CLS_Directory.SelectPath()
                If Not String.IsNullOrEmpty(DirectoryName) Then

                    Dim Result As DialogResult = MessageBox.Show("¿Desea Cargar los archivos xml de la carpeta seleccionada ?" & vbNewLine & DirectoryName.Trim, "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If Result = DialogResult.Yes Then
                        VisibleFields(False)
                        ' An empty table replaces any earlier listing, so a folder without .xml
                        ' files leaves the grid empty and dtData unchanged.
                        ValidatedFilesGridControl.DataSource = New DataTable
                        ' Listing mode: failed-row colouring stays off until an import starts.
                        StartImportProcess = False
                        CancelProcess = False
                        ValidatedFilesGridView.OptionsView.ShowPreview = False
                        GetDirectoryFiles(DirectoryName)
                    End If

                End If

            Catch ex As Exception
                MessageBox.Show($"DirectoryBarButtonItem_ItemClick: {ex.Message}", "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub
    Private Sub StartImportBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles StartImportBarButtonItem.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                ' Only row 0 of the listing is read. It gives the file for a single-file import
                ' and acts as the check that something was listed. Nothing happens when it has no
                ' FilePath.
                Dim Filepath As String = CStr(ValidatedFilesGridView.GetRowCellValue(0, "FilePath"))
                If Not String.IsNullOrEmpty(Filepath) Then
                    Dim Result As DialogResult = MessageBox.Show("¿Desea iniciar la importación de los xml?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                    If Result = DialogResult.Yes Then
                        ValidatedFilesGridControl.DataSource = New DataTable
                        ' The wider result table replaces the listing. From here on, the grid's
                        ' DataSource is the table that ImportFileXml, ImportFilesXML and
                        ' UPDATEGRID fill.
                        ValidatedFilesGridControl.DataSource = CreateSourceTable()
                        VisibleFields(True)
                        StartImportProcess = True
                        ValidatedFilesGridView.OptionsView.ShowPreview = True
                        If OnlyFile Then
                            ImportFileXml(Filepath)
                        Else


                            ' The folder import runs on its own thread through the callback, so
                            ' this handler returns at once and the Finally re-enables events while
                            ' the import goes on.
                            CallBack.RunMethod(New Thread(Sub() ImportFilesXML(Filepath)))
                        End If
                    End If
                End If

            Catch ex As Exception

                MessageBox.Show($"StartImportBarButtonItem_ItemClick: {ex.Message}", "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub CancelImportBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CancelImportBarButtonItem.ItemClick

        Try
            ' The confirmation is offered only while the worker thread is alive; otherwise the
            ' click does nothing.
            If CallBack.ThreadToRun IsNot Nothing AndAlso CallBack.ThreadToRun.IsAlive Then
                Dim Result As DialogResult = MessageBox.Show("¿Desea cancelar la importación de los xml?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If Result = DialogResult.Yes Then
                    CancelProcess = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show($"CancelImportBarButtonItem_ItemClick: {ex.Message}", "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub ValidatedFilesGridView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles ValidatedFilesGridView.RowStyle
        Try
            If e.RowHandle >= 0 Then

                ' IsImport is stored as a string column, so it is converted with CBool. A row is
                ' shaded salmon only when that value is false and an import has started; DBNull
                ' rows keep the default style.
                If Not IsDBNull(Me.ValidatedFilesGridView.GetRowCellValue(e.RowHandle, Me.ValidatedFilesGridView.Columns("IsImport"))) Then
                    Dim FileIsOk = CBool(Me.ValidatedFilesGridView.GetRowCellValue(e.RowHandle, Me.ValidatedFilesGridView.Columns("IsImport")))
                    If Not String.IsNullOrEmpty(CStr(FileIsOk)) AndAlso FileIsOk = CBool("0") AndAlso StartImportProcess Then
                        e.Appearance.BackColor = Color.Salmon
                        e.Appearance.BackColor2 = Color.SeaShell
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show($"ValidatedFilesGridView_RowStyle: {ex.Message}", "Informacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the 27 string-typed columns of the import result table. ImportBAL fills them by name,
    ''' the row style reads IsImport, and the start button reads FilePath.
    ''' </summary>
    Private Function CreateSourceTable() As DataTable
        Dim dt As New DataTable

        Dim Columns() As String = {"FileName", "Version", "IdentificadorUUID", "S_NumeroGuiaIdentificacion", "S_DescripcionGuiaIdentificacion",
                               "S_PesoGuiaIdentificacion", "Instruccion", "S_RFCRemitente", "RFCContratante", "RFCPagador", "IDRemitente",
                               "IDContratante", "IDPagador", "SecuenciaEntradaOSalidaDelPais", "S_NombreRemitente", "S_NumRegIdTrib",
                               "S_ResidenciaFiscal", "S_TranspInternacional", "S_EntradaMercancia", "S_SalidaMercancia", "S_ViaEntrada",
                               "S_ViaSalida", "S_PaisOrigen", "S_PaisDestino", "ResultMessage", "FilePath", "IsImport"}


        For Each Item In Columns
            Dim dc As New DataColumn(Item)
            dt.Columns.Add(dc)
        Next


        Return dt

    End Function
    ''' <summary>
    ''' Listing table with only FileName and FilePath, the columns the grid needs before an import
    ''' starts.
    ''' </summary>
    Private Function CreateSourceTableInitial() As DataTable
        Dim dt As New DataTable

        Dim columns() As String = {"FileName", "FilePath"}
        For Each item In columns
            Dim dc As New DataColumn(item)
            dt.Columns.Add(dc)
        Next

        Return dt

    End Function
    ''' <summary>
    ''' Lists every .xml file in the folder and all its subfolders into the grid, one
    ''' ImportDocumentGrid call per file. At the end it keeps the filled table in dtData as the
    ''' progress total. Errors are rethrown with the method name prefixed, and the status message is
    ''' cleared in every case.
    ''' </summary>
    Private Sub GetDirectoryFiles(Directory As String)

        Try

            Me.SetProgramMessage("Obteniendo información del directorio...")
            Dim FuncionesEDI As New EDICartaPorteCore.Funciones.FuncionesEDICP
            ' Setting OnlyFile here switches the start button to the threaded folder import.
            OnlyFile = False
            ImportFolder = Directory
            Dim dirInfo = New System.IO.DirectoryInfo(Directory)
            Dim FilesExtensionsList() As System.IO.FileInfo = dirInfo.GetFiles("*.xml", System.IO.SearchOption.AllDirectories).ToArray
            If FilesExtensionsList.Length > 0 Then
                ValidatedFilesGridControl.DataSource = CreateSourceTableInitial()
                For Each FileInfo In FilesExtensionsList
                    ImportDocumentGrid(FileInfo.FullName)
                Next
                dtData = TryCast(ValidatedFilesGridControl.DataSource, DataTable)
            End If

        Catch ex As Exception

            Throw New Exception($"GetDirectoryFiles: {ex.Message}")
        Finally
            Me.SetProgramMessage("")
        End Try
    End Sub
    ''' <summary>
    ''' Asks the business layer for a listing row built against the grid's current table. The row is
    ''' added only when one comes back, so a file for which no row is returned leaves the grid
    ''' unchanged.
    ''' </summary>
    Private Sub ImportDocumentGrid(ByVal FilePath As Object)
        Dim ImportBAL As New CartaPorteCore.BusinessLayer.CLS_EDICartaPorte_BAL
        Dim dr As DataRow = ImportBAL.ImportDocumentGrid(CStr(FilePath), TryCast(ValidatedFilesGridControl.DataSource, DataTable))
        If dr IsNot Nothing Then
            TryCast(ValidatedFilesGridControl.DataSource, DataTable).Rows.Add(dr)
        End If
    End Sub
    ''' <summary>
    ''' Creates the EDICartaPorteXML folder and its Procesados and Errores subfolders under the
    ''' current working directory when they are missing; existing folders are left as they are.
    ''' </summary>
    Private Sub VerifyDirectories()

        ' Get the current working directory.
        Dim workingDirectory As String = Environment.CurrentDirectory
        ' Define the directory path.
        Dim path As String = workingDirectory + "\EDICartaPorteXML"
        Dim ProcessedPath As String = path + "\" & "Procesados"
        Dim ErrorPath As String = path + "\" & "Errores"

        If Not System.IO.Directory.Exists(path) Then
            ' Create the directory it does not exist.
            System.IO.Directory.CreateDirectory(Environment.CurrentDirectory + "\EDICartaPorteXML")

        End If
        If Not System.IO.Directory.Exists(ProcessedPath) Then
            ' Create the directory it does not exist.
            System.IO.Directory.CreateDirectory(ProcessedPath)
        End If
        If Not System.IO.Directory.Exists(ErrorPath) Then
            ' Create the directory it does not exist.
            System.IO.Directory.CreateDirectory(ErrorPath)
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It shows the splash, then for each .xml file found now under
    ''' ImportFolder, it reports progress, deserializes the file, imports it into the result table
    ''' and reports the returned table for the grid. Any exception ends the loop and is reported as
    ''' a message, and the splash is hidden in every case.
    ''' </summary>
    Private Sub ImportFilesXML(ByVal FilePath As String)
        Try
            CallBack.FireEvent(New LORVAVEX.EVRERA.BackgroundTask.CLS_BackgroundResponseInfo With {.StepCustom = "SHOWSPLASH",
                                                                                                .MssgGral = "Por favor espere...",
                                                                                                .MssgDet = "Importando registros"})

            Dim FuncionesEDI As New EDICartaPorteCore.Funciones.FuncionesEDICP
            ' The folder chosen for the listing and its subfolders are scanned again here, so the
            ' files imported are the ones on disk now, not the rows listed in the grid.
            Dim FilePathN As String = ImportFolder
            Dim ImportDT As DataTable = TryCast(ValidatedFilesGridControl.DataSource, DataTable)
            Dim ImportBAL As New CartaPorteCore.BusinessLayer.CLS_EDICartaPorte_BAL
            If Not String.IsNullOrWhiteSpace(FilePathN) Then

                Dim dirInfo = New System.IO.DirectoryInfo(FilePathN)
                Dim FilesExtensionsList() As System.IO.FileInfo = dirInfo.GetFiles("*.xml", System.IO.SearchOption.AllDirectories).ToArray
                If FilesExtensionsList.Length > 0 Then
                    ' index counts only the files actually processed, so after a cancel the
                    ' progress stops at the last processed file.
                    Dim index As Integer = 0
                    For Each FileInfo In FilesExtensionsList
                        If Not CancelProcess Then

                            CallBack.FireEvent(New LORVAVEX.EVRERA.BackgroundTask.CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS",
                                                                                                                    .IntValue = index})


                            Dim ComplementoCP As CLS_ComplementoCartaPorte_Info = FuncionesEDI.Deserialize(FileInfo.FullName)
                            ' The business layer gets the grid's result table and returns a table
                            ' whose first row UPDATEGRID copies into the grid.
                            Dim dt = ImportBAL.ImportDocument(FileInfo.FullName, ComplementoCP, ImportDT)
                            CallBack.FireEvent(New LORVAVEX.EVRERA.BackgroundTask.CLS_BackgroundResponseInfo With {.StepCustom = "UPDATEGRID",
                                                                                                                                .TableValue = dt})

                            index += 1
                        End If
                    Next
                End If
            End If


        Catch ex As Exception
            CallBack.FireEvent(New LORVAVEX.EVRERA.BackgroundTask.CLS_BackgroundResponseInfo With {.StepCustom = "SHOWMSSG",
                                                                                                    .MssgGral = ex.Message})
        Finally
            CallBack.FireEvent(New LORVAVEX.EVRERA.BackgroundTask.CLS_BackgroundResponseInfo With {.StepCustom = "HIDESPLASH"})
        End Try
    End Sub
    ''' <summary>
    ''' Imports the single listed file on the UI thread. The table returned by the business layer
    ''' replaces the grid's DataSource. Errors are rethrown with the method name prefixed, so the
    ''' start button's handler shows them.
    ''' </summary>
    Private Sub ImportFileXml(ByVal FilePath As String)
        Try


            Dim FuncionesEDI As New EDICartaPorteCore.Funciones.FuncionesEDICP
            Dim ImportDT As DataTable = TryCast(ValidatedFilesGridControl.DataSource, DataTable)

            Dim ImportBAL As New CartaPorteCore.BusinessLayer.CLS_EDICartaPorte_BAL
            Dim ComplementoCP As CLS_ComplementoCartaPorte_Info = FuncionesEDI.Deserialize(FilePath)
            ValidatedFilesGridControl.DataSource = ImportBAL.ImportDocument(FilePath, ComplementoCP, ImportDT)

        Catch ex As Exception
            Throw New Exception($"ImportFileXml: {ex.Message}")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the four result-only columns during an import and hides them while files are only
    ''' being listed.
    ''' </summary>
    Private Sub VisibleFields(IsVisible As Boolean)
        RFCRemitenteGridColumn.Visible = IsVisible
        NombreRemitenteGridColumn.Visible = IsVisible
        TranspInternacionalGridColumn.Visible = IsVisible
        ImportGridColumn.Visible = IsVisible
    End Sub

End Class
End Namespace
