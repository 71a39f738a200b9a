Imports System.Collections.Generic
Imports System.Configuration
Imports System.Data
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.General.CLS_Enumeradores
Imports LORVAVEX.EVRERA.BackgroundTask
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace BusinessLayer
    ''' <summary>
    ''' The SAT catalogs: download into help tables, and the lookups the forms make on them.
    ''' </summary>
    Public Class CLS_Catalogos_BAL

        ''' <summary>appSettings key (or environment variable) naming where the catalogs come from:
        ''' a folder (absolute, or relative to the program) or a base URL; each catalog is the file
        ''' &lt;name&gt;.csv there.</summary>
        Public Const SettingOrigen As String = "CatalogosSAT"
        Public Const VariableOrigen As String = "CARTAPORTE_CATALOGOS_SAT"

        ''' <summary>The catalogs CTRL_ImportacionCatalogo lists, in its order.</summary>
        Public Shared ReadOnly Catalogos As String() = {
            "CFDIAduana", "CFDIClaveProdServ", "CFDIClaveUnidad", "CFDICodigoPostal", "CFDICodigoPostal2", "CFDIFormaPago",
            "CFDIImpuesto", "CFDIMetodoPago", "CFDIMoneda", "CFDINumPedimentoAduana", "CFDIPais", "CFDIPatenteAduanal",
            "CFDIRegimenFiscal", "CFDITipoComprobante", "CFDITipoFactor", "CFDITipoRelacion", "CFDIUsoCfdi",
            "CCEColonia", "CCEEstado", "CCEIncoterm", "CCELocalidad", "CCEMotivoTraslado", "CCEMunicipio", "CCEUnidadAduana",
            "CCEFraccionArancelaria", "c_CartaPorteCatalogosVersiones", "c_CveTransporte", "c_TipoEstacion", "c_Estaciones",
            "c_ClaveUnidadPeso", "c_ClaveProdServCP", "c_MaterialPeligroso", "c_TipoEmbalaje", "c_TipoPermiso", "c_Colonia",
            "c_Localidad", "c_Municipio", "c_ConfigAutoTransporte", "c_SubTipoRem", "c_ConfigMaritima", "c_ClaveTipoCarga",
            "c_ContenedorMaritimo", "c_NumAutorizacionNaviero", "c_CodigoTransporteAereo", "c_ClaveProdSTCC",
            "c_TipoDeServicio", "c_DerechosDePaso", "c_TipoCarro", "c_Contenedor", "c_TipoDeTrafico", "c_ParteTransporte",
            "c_FiguraTransporte"}

        ''' <summary>Payload of each PROGRESS report of the download.</summary>
        Public Class DescargaCatalogoResult
            Public Property Catalogo As String
            Public Property Mensaje As String
            Public Property Estatus As eStatusStepType
        End Class

        ''' <summary>
        ''' The rows of a help table, optionally filtered by a condition in the callers' syntax
        ''' ([Column] = 'value' ...). The table is named as the catalog.
        ''' </summary>
        Public Shared Function GetSimpleHelpTable(catalogo As String, filter As String) As DataTable
            Dim dt As DataTable = CLS_Catalogos_DAL.GetTable(Tabla(catalogo), filter)
            dt.TableName = catalogo
            Return dt
        End Function

        ''' <summary>True when a row of the catalog meets the condition (e.g. [Clave] = '01').</summary>
        Public Function ValueExists(catalogo As String, condition As String) As Boolean
            Return CLS_Catalogos_DAL.Exists(Tabla(catalogo), condition)
        End Function

        ''' <summary>
        ''' The table behind a help: a book of the host (its masters, e.g. eClient) reads its header
        ''' table; a SAT catalog its downloaded table of the same name.
        ''' </summary>
        Private Shared Function Tabla(catalogo As String) As String
            If String.IsNullOrWhiteSpace(catalogo) Then Throw New ArgumentException("No se indicó el catálogo de ayuda.")
            Dim book As CLS_BookInfo = New CLS_Book().GetBook(catalogo)
            Dim nombre As String = If(book Is Nothing, catalogo, book.HeaderTableName)
            If Not CLS_Catalogos_DAL.TableExists(nombre) Then
                Throw New Exception(String.Format("El catálogo ""{0}"" no existe. Descargue los catálogos del SAT.", catalogo))
            End If
            Return nombre
        End Function

        ''' <summary>
        ''' Downloads every catalog and stores it as its help table, reporting through the
        ''' callback: SHOWLOADING, PROGRESS per catalog (DescargaCatalogoResult), FINISHED, or ERROR,
        ''' and HIDELOADING at the end. A catalog that fails is reported and the next one follows.
        ''' Cancel (the callback's Abort) stops it between or inside catalogs; a catalog cut short
        ''' keeps its previous table.
        ''' </summary>
        Public Sub DescargarCatalogos(CallBack As CLS_BackgroundCallBack)
            Try
                CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "SHOWLOADING"})
                Dim correctos As Integer = 0
                For Each catalogo As String In Catalogos
                    Report(CallBack, catalogo, "Descargando...", eStatusStepType.Process)
                    Try
                        Dim filas As List(Of String()) = ParseCsv(LeerOrigen(catalogo))
                        If filas.Count = 0 Then Throw New Exception("El archivo no trae encabezado.")
                        Dim encabezado As String() = filas(0)
                        filas.RemoveAt(0)
                        CLS_Catalogos_DAL.ReplaceTable(catalogo, encabezado, filas)
                        correctos += 1
                        Report(CallBack, catalogo, String.Format("{0} registros importados", filas.Count), eStatusStepType.Success)
                    Catch ex As Exception When Not TypeOf ex Is ThreadAbortException
                        Report(CallBack, catalogo, ex.Message, eStatusStepType.Error)
                    End Try
                Next
                CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "FINISHED",
                    .StrValue = String.Format("Descarga terminada: {0} de {1} catálogos importados.", correctos, Catalogos.Length)})
            Catch ex As ThreadAbortException
                CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "ERROR", .StrValue = "Descarga de catálogos cancelada."})
            Catch ex As Exception
                CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "ERROR", .StrValue = String.Format("DescargarCatalogos: {0}", ex.Message)})
            Finally
                CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "HIDELOADING"})
            End Try
        End Sub

        Private Shared Sub Report(CallBack As CLS_BackgroundCallBack, catalogo As String, mensaje As String, estatus As eStatusStepType)
            CallBack.FireEvent(New CLS_BackgroundResponseInfo With {.StepCustom = "PROGRESS",
                .Obj = New DescargaCatalogoResult With {.Catalogo = catalogo, .Mensaje = mensaje, .Estatus = estatus}})
        End Sub

        ''' <summary>The text of one catalog file from the configured source.</summary>
        Public Shared Function LeerOrigen(catalogo As String) As String
            Dim origen As String = Environment.GetEnvironmentVariable(VariableOrigen)
            If String.IsNullOrWhiteSpace(origen) Then origen = ConfigurationManager.AppSettings(SettingOrigen)
            If String.IsNullOrWhiteSpace(origen) Then
                Throw New Exception(String.Format("No se ha configurado el origen de los catálogos del SAT (appSettings ""{0}"").", SettingOrigen))
            End If
            If origen.Contains("://") Then
                Using wc As New WebClient With {.Encoding = Encoding.UTF8}
                    Return wc.DownloadString(origen.TrimEnd("/"c) & "/" & Uri.EscapeDataString(catalogo) & ".csv")
                End Using
            End If
            If Not Path.IsPathRooted(origen) Then origen = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, origen)
            Return File.ReadAllText(Path.Combine(origen, catalogo & ".csv"), Encoding.UTF8)
        End Function

        ''' <summary>
        ''' CSV as the SAT source files are written: comma separated, fields in double quotes
        ''' when they hold commas, quotes ("" inside) or line breaks; lines starting with # and
        ''' empty lines are skipped.
        ''' </summary>
        Public Shared Function ParseCsv(text As String) As List(Of String())
            Dim filas As New List(Of String())
            Dim campos As New List(Of String)
            Dim campo As New StringBuilder()
            Dim enComillas As Boolean = False, inicioLinea As Boolean = True, comentario As Boolean = False
            Dim i As Integer = 0
            While i < text.Length
                Dim c As Char = text(i)
                If inicioLinea AndAlso Not enComillas Then
                    inicioLinea = False
                    comentario = (c = "#"c)
                End If
                If comentario Then
                    If c = ControlChars.Lf Then inicioLinea = True : comentario = False
                ElseIf enComillas Then
                    If c = """"c Then
                        If i + 1 < text.Length AndAlso text(i + 1) = """"c Then campo.Append(c) : i += 1 Else enComillas = False
                    Else
                        campo.Append(c)
                    End If
                ElseIf c = """"c Then
                    enComillas = True
                ElseIf c = ","c Then
                    campos.Add(campo.ToString()) : campo.Clear()
                ElseIf c = ControlChars.Lf Then
                    campos.Add(campo.ToString()) : campo.Clear()
                    If campos.Count > 1 OrElse campos(0).Length > 0 Then filas.Add(campos.ToArray())
                    campos.Clear()
                    inicioLinea = True
                ElseIf c <> ControlChars.Cr Then
                    campo.Append(c)
                End If
                i += 1
            End While
            If campo.Length > 0 OrElse campos.Count > 0 Then
                campos.Add(campo.ToString())
                filas.Add(campos.ToArray())
            End If
            Return filas
        End Function
    End Class
End Namespace
