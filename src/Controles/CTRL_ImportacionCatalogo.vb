' Drives a user control that downloads a fixed list of catalogs in the background and shows
' progress for each catalog. ProcessTableEstructure fills the shared ProcessTable with one row per
' catalog name and a blank status image. DescargarCatalogos then starts the business-layer
' download on a new thread and passes it the CallBack object. The business layer reports back
' through CallBack_GralCallBack with a step keyword. Each step updates the matching row's message
' and status image, moves the splash progress bar, or shows a final or error message. The
' bEnableEvents flag is cleared when a download starts and set again on HIDELOADING, which keeps a
' second download from starting while one runs.
Imports LORVAVEX.EVRERA.BackgroundTask
Imports LORVAVEX.PROCNASA.General
Imports LORVAVEX.EVRERA.Controls
Imports CartaPorteCore.General.CLS_Enumeradores
Imports System.IO
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.BusinessLayer.CLS_Catalogos_BAL

Namespace Controles
''' <summary>
''' Expects a StatusImageCollection whose image order follows eStatusStepType, because status images
''' are looked up by the enum's integer value.
''' </summary>
Public Class CTRL_ImportacionCatalogo

#Region "Variables"
    Private ProcessCatalogo As DataTable
    ''' <summary>
    ''' Performs the actual catalog download and reports its steps through the CallBack it is given.
    ''' </summary>
    Private CatalogosBAL As New CLS_Catalogos_BAL
    ''' <summary>
    ''' Replaced by a new instance in the Load handler, and the step handler is attached only to
    ''' that new instance.
    ''' </summary>
    Private CallBack As New CLS_BackgroundCallBack
    ''' <summary>
    ''' Re-entry guard: False while a download is running or the splash is shown, which makes
    ''' DescargarCatalogos return at once.
    ''' </summary>
    Private bEnableEvents As Boolean = True
    ''' <summary>
    ''' Linear loading overlay on this control, shown, hidden and advanced only from
    ''' CallBack_GralCallBack.
    ''' </summary>
    Private splash As LORVAVEX.EVRERA.Controls.CTRL_LoadingSplash = New CTRL_LoadingSplash(Me, CTRL_LoadingSplash.eLoadingType.Linear, DevExpress.Utils.HorzAlignment.Center)
#End Region

#Region "Eventos"
    ''' <summary>
    ''' Swaps the initializer's CallBack for a fresh instance and subscribes to it, so
    ''' DescargarCatalogos must run after Load for its steps to reach the handler.
    ''' </summary>
    Private Sub CTRL_ImportacionCatalogo_Load(sender As Object, e As EventArgs) Handles Me.Load
        CallBack = New CLS_BackgroundCallBack
        AddHandler CallBack.GralCallBack, New EventHandler(Of CLS_BackgroundResponse)(AddressOf CallBack_GralCallBack)
    End Sub

    Private Sub CallBack_GralCallBack(sender As Object, e As CLS_BackgroundResponse)
        Try
            ' StepCustom is compared against fixed keywords, and any other value falls through
            ' with no effect.
            Select Case e.Response.StepCustom
                Case "PROGRESS"
                    If e.Response.Obj IsNot Nothing Then
                        Dim objProgress As DescargaCatalogoResult = DirectCast(e.Response.Obj, DescargaCatalogoResult)
                        ' Rows are matched by catalog name, so the Catalogo values the business
                        ' layer sends must equal the names written in ProcessTableEstructure. With
                        ' no match the row update is skipped, and with several matches only the
                        ' first is used.
                        Dim RowsProgressFind() As DataRow = ProcessTable.Select(String.Format("Catalogo = '{0}'", objProgress.Catalogo))
                        If RowsProgressFind.Count > 0 Then
                            ' SetMessage and SetStatus work by position, so the found row is
                            ' turned back into its index.
                            Dim index As Integer = ProcessTable.Rows.IndexOf(RowsProgressFind(0))
                            SetMessage(index, objProgress.Mensaje)
                            SetStatus(index, objProgress.Estatus)
                        End If
                    End If

                    If ProcessTable IsNot Nothing AndAlso ProcessTable.Rows.Count > 0 Then
                        ' A row counts as processed once its Mensaje holds any non-empty text,
                        ' whatever its status is.
                        Dim RowsProgressFind() As DataRow = ProcessTable.Select("isnull([Mensaje],'') <> ''")
                        ' With 52 rows and 13 messages, 100 / 52 * 13 gives 25. With one message
                        ' it gives about 1.92, which Convert.ToInt32 rounds to 2. Math.Min keeps
                        ' the bar at or below 100.
                        Dim porcentaje As Decimal = ((100 / ProcessTable.Rows.Count) * RowsProgressFind.Count)
                        splash.SetDescription(String.Format("Procesando {0} de {1}", RowsProgressFind.Count, ProcessTable.Rows.Count))
                        splash.SetProgressValue(Convert.ToInt32(Math.Min(porcentaje, 100)))
                    End If
                ' SHOWLOADING also clears bEnableEvents and restarts the bar at 0 before showing
                ' the splash.
                Case "SHOWLOADING" : bEnableEvents = False : splash.SetProgressValue(0) : splash.Show()
                ' This is the only place in the class that sets bEnableEvents back to True after a
                ' download starts.
                Case "HIDELOADING" : bEnableEvents = True : splash.Hide()
                ' FINISHED forces the bar to 100 whatever the computed percentage is. The message
                ' box appears only when StrValue has visible text.
                Case "FINISHED" : splash.SetProgressValue(100) : If Not String.IsNullOrWhiteSpace(e.Response.StrValue) Then MessageBox.Show(e.Response.StrValue, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' ERROR only shows the message, and hiding the splash and re-enabling downloads
                ' are left to HIDELOADING.
                Case "ERROR" : If Not String.IsNullOrWhiteSpace(e.Response.StrValue) Then MessageBox.Show(e.Response.StrValue, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
        Catch ex As Exception
            ' Any failure while handling a step ends here and is shown to the user. This includes
            ' the wrapped exceptions from SetMessage and SetStatus. The failure is not passed back
            ' to whoever raised the event.
            MessageBox.Show(String.Format("CallBack_GralCallBack: {0}", ex.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Métodos"
    ''' <summary>
    ''' Asks CallBack to abort the running work and shows any exception from that call instead of
    ''' throwing it.
    ''' </summary>
    Public Sub Cancelar()
        Try
            CallBack.Abort()
        Catch ex As Exception
            MessageBox.Show(String.Format("Cancelar: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the catalog download only when no other run is active. The flag is cleared before the
    ''' thread starts so a repeated call returns at once. The HIDELOADING step sets it again.
    ''' </summary>
    Public Sub DescargarCatalogos()
        ' Verifica eventos
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Try

            ' The download runs on a new thread handed to RunMethod. It receives CallBack so it
            ' can report PROGRESS and the other steps to CallBack_GralCallBack.
            CallBack.RunMethod(New System.Threading.Thread(Sub() CatalogosBAL.DescargarCatalogos(CallBack)))
        Catch ex As Exception
            MessageBox.Show(String.Format("DescargarCatalogos: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Builds or resets the progress table and returns the same instance that ProcessTable holds. A
    ''' grid bound to the returned table therefore sees the changes made by SetMessage and
    ''' SetStatus. Calling it again clears every row and message.
    ''' </summary>
    Public Function ProcessTableEstructure() As DataTable
        If _ProcessTable Is Nothing Then : _ProcessTable = New DataTable() : End If

        ' Columns are added only to a table that has none. A table assigned through ProcessTable
        ' that already has columns is used as it is, and it must contain Catalogo, Estatus and
        ' Mensaje.
        If _ProcessTable.Columns.Count = 0 Then
            _ProcessTable.Columns.Add("Catalogo", Type.GetType("System.String"))
            _ProcessTable.Columns.Add("Estatus", Type.GetType("System.Byte[]"))
            _ProcessTable.Columns.Add("Mensaje", Type.GetType("System.String"))
        End If

        ' Removing old rows resets the progress count, so a new run starts at 0 of 52.
        _ProcessTable.Rows.Clear()

        Dim _RowObj As DataRow

        _RowObj = _ProcessTable.NewRow
        ' Each of the 52 rows starts with the Empty status image and no Mensaje value, so it
        ' counts as processed only after a PROGRESS step for its catalog brings a message.
        _RowObj.Item("Catalogo") = "CFDIAduana"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIClaveProdServ"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIClaveUnidad"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDICodigoPostal"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDICodigoPostal2"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIFormaPago"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIImpuesto"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIMetodoPago"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIMoneda"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDINumPedimentoAduana"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIPais"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIPatenteAduanal"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIRegimenFiscal"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDITipoComprobante"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDITipoFactor"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDITipoRelacion"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CFDIUsoCfdi"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CCEColonia"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CCEEstado"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CCEIncoterm"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CCELocalidad"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CCEMotivoTraslado"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CCEMunicipio"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CCEUnidadAduana"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "CCEFraccionArancelaria"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        ' Names are matched exactly by the PROGRESS lookup, including the c_ prefix and letter
        ' case.
        _RowObj.Item("Catalogo") = "c_CartaPorteCatalogosVersiones"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_CveTransporte"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_TipoEstacion"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_Estaciones"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_ClaveUnidadPeso"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_ClaveProdServCP"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_MaterialPeligroso"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_TipoEmbalaje"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_TipoPermiso"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_Colonia"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_Localidad"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_Municipio"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_ConfigAutoTransporte"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_SubTipoRem"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_ConfigMaritima"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_ClaveTipoCarga"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_ContenedorMaritimo"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_NumAutorizacionNaviero"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_CodigoTransporteAereo"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_ClaveProdSTCC"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_TipoDeServicio"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_DerechosDePaso"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_TipoCarro"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_Contenedor"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_TipoDeTrafico"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_ParteTransporte"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        _RowObj = _ProcessTable.NewRow
        _RowObj.Item("Catalogo") = "c_FiguraTransporte"
        _RowObj.Item("Estatus") = GetImageFromCollection(eStatusStepType.Empty)
        _ProcessTable.Rows.Add(_RowObj)

        ' The returned table holds 52 rows in the order they were added, and those positions are
        ' the indexes that SetMessage and SetStatus use.
        Return _ProcessTable
    End Function

    ''' <summary>
    ''' Writes a message into a row by position, with BeginEdit and EndEdit wrapping the change so
    ''' it is committed as one edit. An out-of-range index or a missing table raises an exception.
    ''' That exception is rethrown with the method name as a prefix, and only the original message
    ''' text is kept.
    ''' </summary>
    Public Sub SetMessage(index As Integer, Message As String)
        Try
            ProcessTable.Rows(index).BeginEdit()
            ProcessTable.Rows(index)("Mensaje") = Message
            ProcessTable.Rows(index).EndEdit()
        Catch ex As Exception
            Throw New Exception(String.Format("SetMessage: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as SetMessage, but stores the PNG bytes for the given status rather than the
    ''' enum value, so the Estatus column holds image data.
    ''' </summary>
    Public Sub SetStatus(index As Integer, Status As eStatusStepType)
        Try
            ProcessTable.Rows(index).BeginEdit()
            ProcessTable.Rows(index)("Estatus") = GetImageFromCollection(Status)
            ProcessTable.Rows(index).EndEdit()
        Catch ex As Exception
            Throw New Exception(String.Format("SetStatus: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Converts a status into PNG bytes by indexing StatusImageCollection with the enum's integer
    ''' value. Any failure, such as an index beyond the collection, returns Nothing instead of
    ''' throwing.
    ''' </summary>
    Public Function GetImageFromCollection(StatusStype As eStatusStepType) As Byte()
        Dim _Bytes As Byte()
        Try

            Dim ms As MemoryStream = New MemoryStream()
            ' A status whose integer value is 2 takes the third image in the collection, so
            ' reordering the images changes which icon each status shows.
            StatusImageCollection.Images.Item(CInt(StatusStype)).Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            _Bytes = ms.ToArray()
        Catch ex As Exception
            _Bytes = Nothing
        End Try

        Return _Bytes
    End Function
#End Region

#Region "Properiedades"
    ''' <summary>
    ''' Exposes the table that the callback searches and updates, so assigning a different table
    ''' sends all later updates to it.
    ''' </summary>
    Public Property ProcessTable() As System.Data.DataTable
        Get
            Return _ProcessTable
        End Get
        Set(ByVal value As System.Data.DataTable)
            _ProcessTable = value
        End Set
    End Property
    Private _ProcessTable As System.Data.DataTable

    ''' <summary>
    ''' These constants hold the same column names that ProcessTableEstructure writes as literals.
    ''' </summary>
    Public Class ColumnNames
        Public Const Catalogo As String = "Catalogo"
        Public Const Estatus As String = "Estatus"
        Public Const Mensaje As String = "Mensaje"
    End Class
#End Region

End Class
End Namespace
