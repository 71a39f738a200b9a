' Builds a progress grid of integrator-creation steps and then runs those steps through a
' background callback object, updating the grid as each step reports back. ProcessTableEstructure
' must run first: it fills ProcessTable with one row per step label, and the worker later finds
' rows only by those exact Elemento texts. CrearIntegradores hands a new thread to CallBack, and
' the worker fires PROGRESS events carrying CrearIntegradorResult objects, then one FINISHED
' event. CallBack_GralCallBack turns these into row message and status-image updates or message
' boxes. The shared ItemProcess field holds the label of the step in progress so error handlers
' can mark the right row.
Imports CartaPorte.Constantes
Imports CartaPorte.eFacturas
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.eFactura.Vistas.eFacturak
Imports CartaPorteCore.EntityObjects

Imports LORVAVEX.MINETRA
Imports LORVAVEX.MINETRA.CoreFoundation

Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks

Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.EVRERA.BackgroundTask

Namespace Controles
Public Class CTRL_CrearIntegradores


    ''' <summary>
    ''' Label of the grid row currently being worked on, e.g. "SERIE FA" or an integrator name; the
    ''' catch blocks send their error to this row, so it must be set before each step that can fail.
    ''' </summary>
    Private ItemProcess As String = String.Empty
    Private ProcessCatalogo As DataTable
    ''' <summary>
    ''' Replaced in the Load handler, and only that replacement has GralCallBack wired, so
    ''' CrearIntegradores must not be called before the control has loaded or no progress will reach
    ''' the grid.
    ''' </summary>
    Private CallBack As New CLS_BackgroundCallBack
    ''' <summary>
    ''' These names are used both to create the columns and inside the Select filter text in
    ''' CallBack_GralCallBack, which spells "Elemento" literally, so renaming a column means
    ''' changing that filter too.
    ''' </summary>
    Public Class ColumnNames
        Public Const Elemento As String = "Elemento"
        Public Const Estatus As String = "Estatus"
        Public Const Mensaje As String = "Mensaje"
    End Class

    ''' <summary>
    ''' Raised with True after the FINISHED message; the worker fires FINISHED from a Finally block,
    ''' so listeners get True even when a step ended in an error row.
    ''' </summary>
    Friend Event OnFinish As EventHandler(Of Boolean)
    ''' <summary>
    ''' Payload of every PROGRESS event: Elemento must equal a row label built by
    ''' ProcessTableEstructure, otherwise the update is silently dropped.
    ''' </summary>
    Public Class CrearIntegradorResult
        Public Property Elemento As String
        Public Property Mensaje As String
        Public Property Estatus As CartaPorteCore.General.CLS_Enumeradores.eStatusStepType
    End Class

    ''' <summary>
    ''' Backing field _ProcessTable is filled by ProcessTableEstructure; the callback reads this
    ''' property and fails with a message box if it was never built.
    ''' </summary>
    Public Property ProcessTable As DataTable
    Private Sub CTRL_CrearIntegradores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CallBack = New CLS_BackgroundCallBack
        AddHandler CallBack.GralCallBack, AddressOf CallBack_GralCallBack
    End Sub

    ''' <summary>
    ''' Rebuilds the step list from the integrator names and the series table, in the same order the
    ''' worker processes them: transport view headers, then per series a "SERIE" row followed by its
    ''' integrators, then PPL integrators, then the final "CREAR AYUDAS" row. Every row starts with
    ''' the None status image.
    ''' </summary>
    Public Function ProcessTableEstructure(Integradores As List(Of String), Series As DataTable) As DataTable
        If _ProcessTable Is Nothing Then
            _ProcessTable = New DataTable()
        End If

        ' Columns are added only on the first call; later calls reuse them and only clear the
        ' rows, so a bound grid keeps its layout.
        If _ProcessTable.Columns.Count = 0 Then
            _ProcessTable.Columns.Add(ColumnNames.Elemento, Type.GetType("System.String"))
            ' Estatus holds PNG bytes rather than an enum, so a grid can show it directly as an
            ' image; GetImageFromCollection produces them.
            _ProcessTable.Columns.Add(ColumnNames.Estatus, Type.GetType("System.Byte[]"))
            _ProcessTable.Columns.Add(ColumnNames.Mensaje, Type.GetType("System.String"))
        End If
        _ProcessTable.Rows.Clear()
        Dim DataRow As System.Data.DataRow

        ' One header row per transport type present, decided by the substrings "_ATF_", "_TM_",
        ' "_TA_" and "_TF_" anywhere in any name. The ATF label must match the text VerifyViewsATF
        ' reports to, character for character.
        Dim lstAux = Integradores.FindAll(Function(x) x.Contains("_ATF_"))
        If lstAux IsNot Nothing AndAlso lstAux.Count > 0 Then
            DataRow = _ProcessTable.NewRow()
            DataRow(ColumnNames.Elemento) = "VISTAS AUTOTRASNPORTE FEDERAL"
            DataRow(ColumnNames.Estatus) = GetImageFromCollection(CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.None)
            _ProcessTable.Rows.Add(DataRow)
        End If

        lstAux = Integradores.FindAll(Function(x) x.Contains("_TM_"))
        If lstAux IsNot Nothing AndAlso lstAux.Count > 0 Then
            DataRow = _ProcessTable.NewRow()
            DataRow(ColumnNames.Elemento) = "VISTAS TRANSPORTE MARÍTIMO"
            DataRow(ColumnNames.Estatus) = GetImageFromCollection(CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.None)
            _ProcessTable.Rows.Add(DataRow)
        End If

        lstAux = Integradores.FindAll(Function(x) x.Contains("_TA_"))
        If lstAux IsNot Nothing AndAlso lstAux.Count > 0 Then
            DataRow = _ProcessTable.NewRow()
            DataRow(ColumnNames.Elemento) = "VISTAS TRANSPORTE AÉREO"
            DataRow(ColumnNames.Estatus) = GetImageFromCollection(CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.None)
            _ProcessTable.Rows.Add(DataRow)
        End If

        lstAux = Integradores.FindAll(Function(x) x.Contains("_TF_"))
        If lstAux IsNot Nothing AndAlso lstAux.Count > 0 Then
            DataRow = _ProcessTable.NewRow()
            DataRow(ColumnNames.Elemento) = "VISTAS TRANSPORTE FERROVIARIO"
            DataRow(ColumnNames.Estatus) = GetImageFromCollection(CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.None)
            _ProcessTable.Rows.Add(DataRow)
        End If

        If Series IsNot Nothing AndAlso Series.Rows.Count > 0 Then
            For Each rw As System.Data.DataRow In Series.Rows
                ' Cleaned and upper-cased the same way as in the worker, so the "SERIE" label here
                ' matches the ItemProcess the worker sends.
                Dim Serie = LORVAVEX.EVRERA.Funciones.RemoveSpecialCharacters(rw("Series").ToString).ToUpper
                ' Suffix rule: OperationType 1 adds "_I", 5 adds "_T", anything else adds only
                ' "_". For series "FA" with type 1, "CP_PTP_ATF_NAC_FA_I" ends with "_FA_I" and is
                ' listed; with type 2 only names ending in "_FA_" are listed. A series with no
                ' matching name gets no rows at all.
                Dim lst = Integradores.FindAll(Function(x) x.EndsWith("_" & Serie & If(CInt(rw("OperationType")) = 1, "_I", If(CInt(rw("OperationType")) = 5, "_T", "_"))))
                If lst IsNot Nothing AndAlso lst.Count > 0 Then
                    DataRow = _ProcessTable.NewRow()
                    DataRow(ColumnNames.Elemento) = ("SERIE " & Serie)
                    DataRow(ColumnNames.Estatus) = GetImageFromCollection(CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.None)
                    _ProcessTable.Rows.Add(DataRow)
                    For Each item In lst
                        DataRow = _ProcessTable.NewRow()
                        DataRow(ColumnNames.Elemento) = item
                        DataRow(ColumnNames.Estatus) = GetImageFromCollection(CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.None)
                        _ProcessTable.Rows.Add(DataRow)
                    Next
                End If
            Next
        End If

        ' Any name containing "PPL" is listed here, after all series rows, whether or not it also
        ' matched a series above.
        Dim lstPL = Integradores.FindAll(Function(x) x.Contains("PPL"))
        If lstPL IsNot Nothing AndAlso lstPL.Count > 0 Then
            For Each item In lstPL
                DataRow = _ProcessTable.NewRow()
                DataRow(ColumnNames.Elemento) = item
                DataRow(ColumnNames.Estatus) = GetImageFromCollection(CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.None)
                _ProcessTable.Rows.Add(DataRow)
            Next
        End If

        ' Always added, even when the name list is empty, because the worker reports help creation
        ' under this label.
        DataRow = _ProcessTable.NewRow()
        DataRow(ColumnNames.Elemento) = "CREAR AYUDAS"
        DataRow(ColumnNames.Estatus) = GetImageFromCollection(CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.None)
        _ProcessTable.Rows.Add(DataRow)

        Return _ProcessTable
    End Function

    ''' <summary>
    ''' Routes worker events by StepCustom; unknown steps and events with a null Obj are ignored.
    ''' Any exception while updating is shown in a message box instead of propagating back into the
    ''' callback.
    ''' </summary>
    Private Sub CallBack_GralCallBack(sender As Object, e As CLS_BackgroundResponse)
        Try
            Select Case e.Response.StepCustom
                Case "PROGRESS"
                    If e.Response.Obj IsNot Nothing Then

                        Dim Result As CrearIntegradorResult = e.Response.Obj
                        ' Finds the row by its Elemento text; if several rows share the same text
                        ' only the first one is updated, and an unknown text updates nothing.
                        Dim filas = ProcessTable.Select($"Elemento = '{Result.Elemento}'")
                        If filas.Count > 0 Then
                            ' SetMessage and SetStatus take a position, so the matched DataRow is
                            ' converted back to its index in Rows.
                            Dim index = ProcessTable.Rows.IndexOf(filas(0))
                            SetMessage(index, Result.Mensaje)
                            SetStatus(index, Result.Estatus)
                        End If

                    End If
                ' Obj here is the final text, e.g. "Proceso finalizado", not a
                ' CrearIntegradorResult; OnFinish is raised only when that text is present.
                Case "FINISHED"
                    If e.Response.Obj IsNot Nothing Then
                        Dim msg As String = e.Response.Obj
                        MessageBox.Show(msg, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        RaiseEvent OnFinish(Me, True)
                    End If
                ' Shows the text only; unlike FINISHED it does not raise OnFinish.
                Case "ERROR"
                    If e.Response.Obj IsNot Nothing Then
                        Dim msg As String = e.Response.Obj
                        MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
            End Select

        Catch x As Exception
            MessageBox.Show($"CallBack_GralCallBack: {x.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the message into the Mensaje cell of row index; an out-of-range index or missing
    ''' table is rethrown as an exception prefixed with "SetMessage:".
    ''' </summary>
    Public Sub SetMessage(index As Integer, Message As String)
        Try
            ProcessTable.Rows(index).BeginEdit()
            ProcessTable.Rows(index)(ColumnNames.Mensaje) = Message
            ProcessTable.Rows(index).EndEdit()
        Catch x As Exception
            Throw New Exception($"SetMessage: {x.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the image bytes for Status in the Estatus cell, so the grid shows the new status
    ''' icon; failures are rethrown prefixed with "SetStatus:".
    ''' </summary>
    Public Sub SetStatus(index As Integer, Status As CartaPorteCore.General.CLS_Enumeradores.eStatusStepType)
        Try
            ProcessTable.Rows(index).BeginEdit()
            ProcessTable.Rows(index)(ColumnNames.Estatus) = GetImageFromCollection(Status)
            ProcessTable.Rows(index).EndEdit()
        Catch x As Exception
            Throw New Exception($"SetStatus: {x.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Converts a status to PNG bytes by using the enum's integer value as the index into
    ''' StatusImageCollection. Any failure, such as no image at that index, returns Nothing instead
    ''' of throwing, so the cell is left without an image.
    ''' </summary>
    Public Function GetImageFromCollection(StatusStype As CartaPorteCore.General.CLS_Enumeradores.eStatusStepType) As Byte()
        Try
            Dim ms As New IO.MemoryStream()
            StatusImageCollection.Images(CInt(StatusStype)).Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray()
        Catch x As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Public entry point: wraps the worker in a new Thread and hands it to CallBack.RunMethod,
    ''' passing the same CallBack so events come back through the handler wired in Load. Only errors
    ''' raised while starting are shown here; errors inside the worker come back as PROGRESS Error
    ''' rows.
    ''' </summary>
    Public Sub CrearIntegradores(Series As DataTable, Integradores As List(Of String))
        Try
            CallBack.RunMethod(New System.Threading.Thread(Sub() CrearIntegradores(Series, Integradores, CallBack)))
        Catch x As Exception
            MessageBox.Show($"CrearIntegradores: {x.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Worker. Order: shared ATF views, then for each series with a resolvable book its view,
    ''' filter and subset followed by its matching integrators, then PPL integrators, then help
    ''' books. An exception anywhere stops the rest, marks the ItemProcess row as Error, and
    ''' FINISHED is still fired.
    ''' </summary>
    Private Sub CrearIntegradores(Series As DataTable, Integradores As List(Of String), CallBack As CLS_BackgroundCallBack)

        Try
            ' A null or empty list skips all creation; only the FINISHED event is sent.
            If Integradores IsNot Nothing AndAlso Integradores.Count > 0 Then

                Dim Series_BAL = New CLS_SerieBAL
                Dim Autotransporte_Bal = New CartaPorteCore.BusinessLayer.CLS_CartaPorteAutoTransporteFederal_BAL

                ' Runs before any series so the ATF views exist before integrators are created;
                ' VerifyViewsATF reports its own errors and lets the run continue.
                VerifyViews(Integradores, CallBack)
                ' Only decides whether the series block runs at all (at least one non-PPL name is
                ' needed); the inner loop still walks the full Integradores list.
                Dim lstAux = Integradores.FindAll(Function(x) Not x.Contains("CP_PPL_"))

                If Series IsNot Nothing AndAlso Series.Rows.Count > 0 AndAlso lstAux IsNot Nothing AndAlso lstAux.Count > 0 Then
                    For Each rw As DataRow In Series.Rows
                        Dim BookId As Integer = rw("BookId")
                        Dim book As New LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.CLS_Book
                        Dim book_info = book.GetBook(BookId)
                        ' Series whose BookId has no book are skipped without any progress update,
                        ' so their "SERIE" row keeps the None status.
                        If book_info Is Nothing Then
                            Continue For
                        End If
                        Dim OperationType As Integer = rw("OperationType")

                        Dim SerieName = LORVAVEX.EVRERA.Funciones.RemoveSpecialCharacters(rw("Series").ToString).ToUpper
                        ' Must match the row label built in ProcessTableEstructure ("SERIE " plus
                        ' the cleaned, upper-cased name) for progress to show.
                        ItemProcess = ("SERIE " & SerieName)
                        CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando vistas...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})
                        ' The view name is "CP_" plus the series, e.g. "CP_FA".
                        Series_BAL.CreateViewSerie($"CP_{SerieName}", book_info, OperationType)
                        CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando filtro...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})

                        Dim FilterName = $"FILTER_PREFACTURAS_{SerieName}"
                        ' Filter named "FILTER_PREFACTURAS_" plus the series on the series' book;
                        ' its id links the subset created next.
                        Dim FilterId = getOrCreateFilter(FilterName, book_info.Name)

                        CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando subconjunto...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})

                        Dim SubSetKey = $"PREF_{SerieName}"
                        Dim SubSetText = $"PREFACTURAS {SerieName}"

                        ' Subset key "PREF_FA" and text "PREFACTURAS FA" for series "FA"; the
                        ' returned subset is passed to each integrator created for this series.
                        Dim SubSet_info = Series_BAL.GetOrCreateDefaultSubset(book_info.Id, SubSetKey, SubSetText, FilterId)

                        ' Build the suffix that marks this series' integrators: "FA" with type 1
                        ' gives "_FA_I", type 5 gives "_FA_T", other types give "_FA". It is used
                        ' with Contains below, then stripped to get the base key.
                        Dim Nomenclatura = "_" & SerieName
                        If OperationType = 1 Then
                            Nomenclatura += "_I"
                        ElseIf OperationType = 5 Then
                            Nomenclatura += "_T"
                        End If


                        CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Recursos creados", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Success}})

                        ' Every name is tested against the suffix, so a name appears under each
                        ' series whose suffix it contains.
                        For Each IntegradorName In Integradores
                            Dim Integrador As CLS_IntegratorConfig_Info = Nothing
                            Try
                                ItemProcess = IntegradorName
                                ' Continue For still runs the Finally block; Integrador is Nothing
                                ' at that point, so no relation is saved.
                                If Not IntegradorName.Contains(Nomenclatura) Then
                                    Continue For
                                End If
                                ' An existing integrator is loaded, not recreated, so the Finally
                                ' block still records the series-to-integrator relation for it.
                                If IntegradorExists(IntegradorName) Then
                                    Dim Integr_bal = New CLS_IntegratorConfig_BAL
                                    Integrador = Integr_bal.GetIntegratorConfig(IntegradorName)
                                    CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "el integrador ya existe", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Success}})
                                    Continue For
                                End If

                                CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando integrador...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})
                                ' Removing the suffix gives the base key, e.g.
                                ' "CP_PTP_ATF_NAC_FA_I" with "_FA_I" becomes "CP_PTP_ATF_NAC".
                                Dim ikey = IntegradorName.Replace(Nomenclatura, "")
                                Select Case ikey
                                    Case "CP_PTP_ATF_NAC" : Integrador = Autotransporte_Bal.getOrCreateIntegradorPropietarioTP_ATF_NAC(book_info.Name, SerieName, OperationType, SubSet_info)
                                    Case "CP_PTP_TM_NAC" :
                                    Case "CP_PTP_TA_NAC" :
                                    Case "CP_PTP_TF_NAC" :

                                    Case "CP_PTC_ATF_NAC" : Integrador = Autotransporte_Bal.getOrCreateIntegradorPropietarioTC_ATF_NAC(book_info.Name, SerieName, OperationType, SubSet_info)
                                    Case "CP_PTC_TM_NAC" :
                                    Case "CP_PTC_TA_NAC" :
                                    Case "CP_PTC_TF_NAC" :

                                    Case "CP_TTP_ATF_NAC" : Integrador = Autotransporte_Bal.getOrCreateIntegradorTransportistaTP_ATF_NAC(book_info.Name, SerieName, OperationType, SubSet_info)
                                    Case "CP_TTP_TM_NAC" :
                                    Case "CP_TTP_TA_NAC" :
                                    Case "CP_TTP_TF_NAC" :

                                    Case "CP_LTC_ATF_NAC" : Integrador = Autotransporte_Bal.getOrCreateIntegradorLogisticaTC_ATF_NAC(book_info.Name, SerieName, OperationType, SubSet_info)
                                    Case "CP_LTC_TM_NAC" :
                                    Case "CP_LTC_TA_NAC" :
                                    Case "CP_LTC_TF_NAC" :

                                    Case "CP_IE_TP_ATF" :
                                    Case "CP_IE_TP_TM" :
                                    Case "CP_IE_TP_TA" :
                                    Case "CP_IE_TP_TF" :

                                    Case "CP_IE_TC_ATF" :
                                    Case "CP_IE_TC_TM" :
                                    Case "CP_IE_TC_TA" :
                                    Case "CP_IE_TC_TF" :

                                End Select
                                ' Sent for every name that reached this point, whichever Case was
                                ' chosen.
                                CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "integrador importado", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Success}})
                            Finally
                                ' Runs on success, on Continue For and on exceptions alike; it
                                ' saves the relation only when an integrator object was obtained,
                                ' using the trimmed series name and integrator key.
                                If Not String.IsNullOrWhiteSpace(SerieName) AndAlso Integrador IsNot Nothing Then
                                    Dim Relacion = New CartaPorteCore.EntityObjects.CLS_RelacionSerieIntegrador_Info With {
                                        .Serie = SerieName.Trim(),
                                        .ClaveIntegrador = Integrador.Key.Trim()
                                        }
                                    Dim relacion_bal = New CartaPorteCore.BusinessLayer.CLS_RelacionSerieIntegrador_BAL
                                    relacion_bal.Save(Relacion)
                                End If
                            End Try
                        Next
                    Next
                End If
                ' PPL integrators are handled once, independent of any series, with no book,
                ' subset or relation record.
                Dim lstPL = Integradores.FindAll(Function(x) x.Contains("CP_PPL_"))
                If lstPL IsNot Nothing AndAlso lstPL.Count > 0 Then
                    For Each IntegradorName In lstPL
                        ItemProcess = IntegradorName
                        If IntegradorExists(IntegradorName) Then
                            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "el integrador ya existe", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Success}})
                            Continue For
                        End If
                        CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando integrador...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})
                        ' Matched on the full name, not a stripped key, since PPL names carry no
                        ' series suffix.
                        Select Case IntegradorName

                            Case "CP_PPL_ATF_NAC" : Autotransporte_Bal.getOrCreateIntegradorPropietarioPL_ATF_NAC()
                            Case "CP_PPL_TM_NAC" :
                            Case "CP_PPL_TA_NAC" :
                            Case "CP_PPL_TF_NAC" :

                        End Select
                        CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "integrador importado", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Success}})
                    Next
                End If

                ' Runs only when the name list was not empty, and only if nothing above threw.
                CreateHelpBooks()
            End If
        Catch ex As Exception
            ' Errors are reported on the row named by ItemProcess, i.e. the step that was running
            ' when the exception escaped.
            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = $"CrearIntegradores: {ex.Message}", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Error}})
        Finally
            ' Always sent, after success or error, so the caller always gets the closing message
            ' and OnFinish.
            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "FINISHED", .Obj = "Proceso finalizado"})

        End Try
    End Sub

    ''' <summary>
    ''' Creates shared views only for transport types present; any name containing "ATF" triggers
    ''' the federal road transport views.
    ''' </summary>
    Private Sub VerifyViews(Integradores As List(Of String), CallBack As CLS_BackgroundCallBack)
        Try
            Dim lst As List(Of String) = Integradores.FindAll(Function(x) x.Contains("ATF"))
            If lst IsNot Nothing AndAlso lst.Count > 0 Then
                VerifyViewsATF(CallBack)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Creates the Mercancia, Complemento and Ubicacion views in that order, updating the ATF
    ''' header row between groups. A failure marks that row as Error and returns normally, so the
    ''' worker goes on with the series.
    ''' </summary>
    Private Sub VerifyViewsATF(CallBack As CLS_BackgroundCallBack)
        Try
            ' Must equal the header label from ProcessTableEstructure, including its spelling, or
            ' these updates match no row.
            ItemProcess = "VISTAS AUTOTRASNPORTE FEDERAL"
            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando vistas Mercancias...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})
            Dim Mercancia_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteMercancia_BAL()
            Mercancia_BAL.GetOrCreateViewCartaPorteATFMercanciaNacional()
            Mercancia_BAL.GetOrCreateViewCartaPorteATFMercanciaInternacionalEntrada()
            Mercancia_BAL.GetOrCreateViewCartaPorteATFMercanciaInternacionalSalida()

            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando vistas Complemento carta porte...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})
            Dim Complemento_BAL = New CartaPorteCore.BusinessLayer.CLS_ComplementoCartaPorte_BAL()
            Complemento_BAL.GetOrCreateViewCartaPorteATFComplementoNacional()
            Complemento_BAL.GetOrCreateViewCartaPorteATFComplementoInternacionalEntrada()
            Complemento_BAL.GetOrCreateViewCartaPorteATFComplementoInternacionalSalida()

            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando vistas Ubicaciones...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})
            Dim Ubicacion_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteUbicacion_BAL()
            Ubicacion_BAL.GetOrCreateViewCartaPorteATFUbicacion()

            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Vistas Autotransporte federal creadas", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Success}})
        Catch ex As Exception
            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = $"VerifyViewsATF: {ex.Message}", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Error}})
        End Try

    End Sub

    ''' <summary>
    ''' Returns the id of a filter on BookName that keeps rows not yet generated (isGenerated null
    ''' or 0) and with NUM_DOC above 0. The two detail entries and the condition text describe the
    ''' same two conditions.
    ''' </summary>
    Private Function getOrCreateFilter(FilterDescription As String, BookName As String) As Integer
        Try
            Dim LstTemplateFilterDetail As New List(Of LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_TemplateFilters_Detail)
            Dim tempalteFilterDetail As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_TemplateFilters_Detail

            ' First condition: isGenerated = 0; the condition text wraps it in isnull so empty
            ' values also pass.
            tempalteFilterDetail = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_TemplateFilters_Detail With {
                .VariableName = "@ftro1",
                .Concatena = "Y",
                .FieldName = "isGenerated",
                .FieldDescription = "isGenerated",
                .FieldBookType = "NUMERO",
                .SectionType = "E",
                .Operator = "=",
                .DefValue = "0"
            }
            LstTemplateFilterDetail.Add(tempalteFilterDetail)

            ' Second condition: NUM_DOC > 0, shown to users as "Folio".
            tempalteFilterDetail = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_TemplateFilters_Detail With {
                .VariableName = "@ftro2",
                .Concatena = "Y",
                .FieldName = "NUM_DOC",
                .FieldDescription = "Folio",
                .FieldBookType = "NUMERO",
                .SectionType = "E",
                .Operator = ">",
                .DefValue = "0"
            }
            LstTemplateFilterDetail.Add(tempalteFilterDetail)
            Dim Funciones = New CartaPorteCore.General.CLS_Funciones()

            ' The get-or-create call lets a rerun for the same series reuse the existing filter.
            Return Funciones.GetOrCreateFilterHelp(FilterDescription, "isnull([isGenerated],0) = 0 AND [NUM_DOC] > 0", BookName, LstTemplateFilterDetail)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' An integrator counts as existing when GetId returns an id above 0; zero or negative means
    ''' absent. Lookup errors are rethrown with an "IntegradorExists:" prefix so the worker's catch
    ''' reports them.
    ''' </summary>
    Private Function IntegradorExists(DefaultIntegrator As String) As Boolean
        Try
            Dim Integr_bal = New CLS_IntegratorConfig_BAL
            Dim Integr_id As Integer = Integr_bal.GetId(DefaultIntegrator)
            If Integr_id <= 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception($"IntegradorExists: {ex.Message}")
        End Try
    End Function

    ''' <summary>
    ''' Creates the help entries for every Carta Porte section in a fixed sequence under the "CREAR
    ''' AYUDAS" row. The first failure skips the remaining helps and marks that row as Error without
    ''' stopping the worker. It uses the CallBack field, the same object the worker receives.
    ''' </summary>
    Private Sub CreateHelpBooks()
        Try
            ItemProcess = "CREAR AYUDAS"
            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Creando ayudas...", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Process}})
            Dim Mercancia_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteMercancia_BAL()
            Mercancia_BAL.GetOrCreateHelpsMercancia()

            Dim Ubicacion_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteUbicacion_BAL()
            Ubicacion_BAL.GetOrCreateHelpsUbicacion()

            Dim Autotransporte_Bal = New CartaPorteCore.BusinessLayer.CLS_CartaPorteAutoTransporteFederal_BAL
            Autotransporte_Bal.GetOrCreateHelpsAutoTransporteFederal()

            Dim Conductor_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteOperador_BAL()
            Conductor_BAL.GetOrCreateHelpsOperador()

            Dim Propietario_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPortePropietario_BAL()
            Propietario_BAL.GetOrCreateHelpsPropietario()

            Dim Arendatario_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteArrendatario_BAL()
            Arendatario_BAL.GetOrCreateHelpsArrendatario()

            Dim Notificado_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteNotificado_BAL()
            Notificado_BAL.GetOrCreateHelpsNotificado()

            Dim Transp_Mar_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteTransporteMaritimo_BAL()
            Transp_Mar_BAL.GetOrCreateHelpsTransporteMaritimo()

            Dim Transp_Aer_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteTransporteAereo_BAL()
            Transp_Aer_BAL.GetOrCreateHelpsTransporteAereo()

            Dim transp_ferro_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteTransporteFerroviario_BAL()
            transp_ferro_BAL.GetOrCreateHelpsTransporteFerroviario()

            Dim transp_ferro_cart_BAL = New CartaPorteCore.BusinessLayer.CLS_CartaPorteTransporteFerroviarioCarro_BAL()
            transp_ferro_cart_BAL.GetOrCreateHelpsTransporteFerroviarioCarro()

            Dim Complemento_BAL = New CartaPorteCore.BusinessLayer.CLS_ComplementoCartaPorte_BAL()
            Complemento_BAL.GetOrCreateHelpsComplementoCartaPorte()

            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = "Ayudas creadas", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Success}})
        Catch ex As Exception
            ' Caught here rather than rethrown, so the worker still reaches its Finally and sends
            ' FINISHED.
            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS", .Obj = New CrearIntegradorResult With {.Mensaje = $"CreateHelpBooks: {ex.Message}", .Elemento = ItemProcess, .Estatus = CartaPorteCore.General.CLS_Enumeradores.eStatusStepType.Error}})
        End Try

    End Sub

End Class
End Namespace
