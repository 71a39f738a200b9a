' Shared helpers for the capture forms. ShowHelp opens a lookup over a catalog DataTable and
' returns the picked row. ShowHideField attaches a CLS_Field_Info to a layout item's control Tag
' and sets its visibility and caption colour for the current transport type.
' ChangeFieldTypeMandatory, FieldIsValid, ExistsInCatalog and VerifyHelpsValues later read that
' Tag, so ShowHideField must run for a control before they are used on it. The remaining helpers
' check the certificate and invoice series before invoicing, and open subset or integrator screens
' by key.
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.General
Imports CartaPorteCore.General.CLS_Enumeradores
Imports LORVAVEX.EVRERA
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout

Namespace Classes
Public Class CLS_Funciones


    ''' <summary>
    ''' Maps a catalog key to the lookup title and up to four column/caption pairs passed to
    ''' Funciones.ayudaF4x_. Unused pairs are given as empty strings. A key with no matching Case
    ''' skips the call and returns Nothing. Any exception is rethrown with a "ShowHelp:" prefix and
    ''' the original kept as the inner exception.
    ''' </summary>
    Public Shared Function ShowHelp(catalogo As String, dt As DataTable, filter As String) As DataRow

        Try

            Dim dr As DataRow = Nothing

            ' Keys are matched exactly and case-sensitively, so "c_colonia" would fall through and
            ' return Nothing.
            Select Case catalogo
                Case "c_CveTransporte"

                    dr = Funciones.ayudaF4x_(dt, filter, "Claves de Transporte", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_TipoEstacion"

                    dr = Funciones.ayudaF4x_(dt, filter, "Tipos de estaciones", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_Estaciones"

                    dr = Funciones.ayudaF4x_(dt, filter, "Estaciones", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_ClaveUnidadPeso"

                    dr = Funciones.ayudaF4x_(dt, filter, "Clave Unidad Peso", "CLAVE", "Clave", "NOMBRE", "Nombre", "", "", "", "")

                Case "c_ClaveProdServCP"

                    ' This is the only catalog lookup that shows a hazardous-material column
                    ' beside the key and description.
                    dr = Funciones.ayudaF4x_(dt, filter, "Clave Producto/Servicio", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "MATERIAL_PELIGROSO", "Peligroso", "", "")

                Case "c_MaterialPeligroso"

                    dr = Funciones.ayudaF4x_(dt, filter, "Materiales Peligrosos", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_TipoEmbalaje"

                    dr = Funciones.ayudaF4x_(dt, filter, "Tipos de embalaje", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_TipoPermiso"

                    dr = Funciones.ayudaF4x_(dt, filter, "Tipos de Permiso", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_Colonia"

                    ' Colonias use COLONIA as the key column rather than CLAVE, so the returned
                    ' row carries its code in that column.
                    dr = Funciones.ayudaF4x_(dt, filter, "Colonias", "COLONIA", "Colonia", "NOMBRE_ASENTAMIENTO", "Asentamiento", "", "", "", "")

                Case "c_Localidad"

                    dr = Funciones.ayudaF4x_(dt, filter, "Localidades", "LOCALIDAD", "Localidad", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_Municipio"

                    dr = Funciones.ayudaF4x_(dt, filter, "Municipios", "MUNICIPIO", "Clave", "DESCRIPCION", "Descripcion", "", "", "", "")

                Case "c_ConfigAutoTransporte"

                    ' Fills all four column slots, showing axle and tyre counts next to the key
                    ' and description.
                    dr = Funciones.ayudaF4x_(dt, filter, "Configuración de Autotransporte", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "NUMERO_EJES", "No. Ejes", "NUMERO_LLANTAS", "No. Llantas")

                Case "c_SubTipoRem"

                    dr = Funciones.ayudaF4x_(dt, filter, "Subtipo de remolque", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_ConfigMaritima"

                    dr = Funciones.ayudaF4x_(dt, filter, "Configuración Marítima", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_ClaveTipoCarga"

                    dr = Funciones.ayudaF4x_(dt, filter, "Tipo de Carga", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_ContenedorMaritimo"

                    dr = Funciones.ayudaF4x_(dt, filter, "Contenedores Marítimos", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_NumAutorizacionNaviero"

                    ' Only one column is configured, so the lookup shows just the authorization
                    ' number.
                    dr = Funciones.ayudaF4x_(dt, filter, "Número de Autorización", "NUMERO_AUTORIZACION", "No. Autorización", "", "", "", "", "", "")

                Case "c_CodigoTransporteAereo"

                    dr = Funciones.ayudaF4x_(dt, filter, "Transporte Aéreo", "CLAVE", "Clave", "NOMBRE_AEROLINEA", "Aerolínea", "NACIONALIDAD", "Nacionalidad", "DESIGNADOR_OACI", "Designador OACI")

                Case "c_ClaveProdSTCC"

                    dr = Funciones.ayudaF4x_(dt, filter, "Producto STCC", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_TipoDeServicio"

                    dr = Funciones.ayudaF4x_(dt, filter, "Tipo de Servicio", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "c_DerechosDePaso"

                    dr = Funciones.ayudaF4x_(dt, filter, "Derecho de Paso", "CLAVE", "Clave", "DERECHO_PASO", "DerechoPaso", "CONCESIONARIO", "Concesionario", "", "")

                Case "c_TipoCarro"

                    dr = Funciones.ayudaF4x_(dt, filter, "Tipo de Carro", "CLAVE", "Clave", "TIPO", "Tipo", "DESCRIPCION", "Descripción", "", "")

                Case "c_Contenedor"

                    dr = Funciones.ayudaF4x_(dt, filter, "Contenedor", "CLAVE", "Clave", "DESCRIPCION", "Descripción", "", "", "", "")

                Case "CFDIAduana"

                    dr = Funciones.ayudaF4x_(dt, filter, "Aduana", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDIClaveProdServ"

                    dr = Funciones.ayudaF4x_(dt, filter, "Clave Producto/Servicio", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDIClaveUnidad"

                    dr = Funciones.ayudaF4x_(dt, filter, "Clave Unidad", "Clave", "Clave", "Nombre", "Nombre", "", "", "", "")

                Case "CFDICodigoPostal"

                    ' The CFDICodigoPostal and CFDICodigoPostal2 keys differ only in the title
                    ' text, without the space in the second one, and use the same four columns.
                    dr = Funciones.ayudaF4x_(dt, filter, "Código Postal", "CodigoPostal", "Código Postal", "Estado", "Estado", "Municipio", "Municipio", "Localidad", "Localidad")

                Case "CFDICodigoPostal2"

                    dr = Funciones.ayudaF4x_(dt, filter, "CódigoPostal", "CodigoPostal", "Código Postal", "Estado", "Estado", "Municipio", "Municipio", "Localidad", "Localidad")

                Case "CFDIFormaPago"

                    dr = Funciones.ayudaF4x_(dt, filter, "Forma de Pago", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDIImpuesto"

                    dr = Funciones.ayudaF4x_(dt, filter, "", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDIMetodoPago"

                    dr = Funciones.ayudaF4x_(dt, filter, "Metodo de Pago", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDIMoneda"

                    dr = Funciones.ayudaF4x_(dt, filter, "Moneda", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDINumPedimentoAduana"

                    dr = Funciones.ayudaF4x_(dt, filter, "Número de Pedimento", "Clave", "Clave", "Patente", "Patente", "Ejercicio", "Ejercicio", "Cantidad", "Cantidad")

                Case "CFDIPais"

                    dr = Funciones.ayudaF4x_(dt, filter, "País", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDIPatenteAduanal"

                    dr = Funciones.ayudaF4x_(dt, filter, "Patente Aduanal", "Clave", "Clave", "", "", "", "", "", "")

                Case "CFDIRegimenFiscal"

                    dr = Funciones.ayudaF4x_(dt, filter, "Régimen Fiscal", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDITipoComprobante"

                    ' The key column caption is an empty string here, unlike the other CFDI
                    ' catalogs, which caption it "Clave".
                    dr = Funciones.ayudaF4x_(dt, filter, "Tipo de Comprobante", "Clave", "", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDITipoFactor"

                    dr = Funciones.ayudaF4x_(dt, filter, "Tipo Factor", "Clave", "Clave", "", "", "", "", "", "")

                Case "CFDITipoRelacion"

                    dr = Funciones.ayudaF4x_(dt, filter, "Tipo de Relación", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CFDIUsoCfdi"

                    dr = Funciones.ayudaF4x_(dt, filter, "Uso Cfdi", "Clave", "Clave", "Descripcion", "Descripción", "", "", "", "")

                Case "CCEColonia"

                    dr = Funciones.ayudaF4x_(dt, filter, "Colonia", "Colonia", "Colonia", "CodigoPostal", "Código Postal", "NombreAsentamiento", "Asentamiento", "", "")

                Case "CCEEstado"

                    dr = Funciones.ayudaF4x_(dt, filter, "Estado", "Clave", "Clave", "Pais", "País", "NombreEstado", "Estado", "", "")

                Case "CCEIncoterm"

                    dr = Funciones.ayudaF4x_(dt, filter, "Incoterm", "Incoterm", "Incoterm", "Descripcion", "Descripción", "", "", "", "")

                Case "CCELocalidad"

                    dr = Funciones.ayudaF4x_(dt, filter, "Localidad", "Localidad", "Localidad", "Estado", "Estado", "Descripcion", "Descripción", "", "")

                Case "CCEMotivoTraslado"

                    dr = Funciones.ayudaF4x_(dt, filter, "Motivo Traslado", "MotivoTraslado", "Motivo Traslado", "Descripcion", "Descripción", "", "", "", "")

                Case "CCEMunicipio"

                    dr = Funciones.ayudaF4x_(dt, filter, "Municipio", "Municipio", "Municipio", "Estado", "Estado", "Descripcion", "Descripción", "", "")

                Case "CCEUnidadAduana"

                    dr = Funciones.ayudaF4x_(dt, filter, "", "UnidadAduana", "Unidad Aduana", "Descripcion", "Descripción", "", "", "", "")

                Case "CCEFraccionArancelaria"

                    dr = Funciones.ayudaF4x_(dt, filter, "Fracción Arancelaria", "FraccionArancelaria", "Fraccion Arancelaria", "Descripcion", "Descripción", "", "", "", "")

                ' Keys starting with "e" use the program's own registers, such as locations,
                ' operators, owners and clients, rather than fixed catalogs. Their DataTable
                ' column names are mixed-case, like the CFDI and CCE ones.
                Case "eUbicaciones"

                    dr = Funciones.ayudaF4x_(dt, filter, "Ubicación", "IDUbicacion", "ID", "RFC", "RFC", "Nombre", "Nombre", "", "")

                Case "eOperadores"

                    dr = Funciones.ayudaF4x_(dt, filter, "Operador", "RFC", "RFC", "Nombre", "Nombre", "", "", "", "")

                Case "ePropietarios"

                    dr = Funciones.ayudaF4x_(dt, filter, "Propietario", "RFC", "RFC", "Nombre", "Nombre", "", "", "", "")

                Case "eArrendatarios"

                    dr = Funciones.ayudaF4x_(dt, filter, "Arrendatario", "RFC", "RFC", "Nombre", "Nombre", "", "", "", "")

                Case "eNotificados"

                    dr = Funciones.ayudaF4x_(dt, filter, "Notificado", "RFC", "RFC", "Nombre", "Nombre", "", "", "", "")


                Case "eAutoTransporteFederal"

                    dr = Funciones.ayudaF4x_(dt, filter, "AutoTransporte Federal", "Clave", "Clave", "PlacaVM", "Placa", "", "", "", "")

                Case "eClient"

                    dr = Funciones.ayudaF4x_(dt, filter, "Clientes", "RFC", "RFC", "RazonSocial", "Razón Social", "", "", "", "")
                Case "eProduct"

                    dr = Funciones.ayudaF4x_(dt, filter, "Productos", "Clave", "Clave", "Descripcion", "Nombre", "", "", "", "")
                Case "eFact_Sucursales"

                    dr = Funciones.ayudaF4x_(dt, filter, "Sucursales", "RFC", "RFC", "Nombre", "Nombre", "", "", "", "")

            End Select

            Return dr

        Catch ex As Exception
            Throw New Exception(String.Format("ShowHelp: {0}", ex.Message), ex)
        End Try

    End Function


    ''' <summary>
    ''' Returns True only when the mouse cursor is over a data row of the grid. It converts the
    ''' screen cursor position to the grid control's client coordinates and hit-tests the view
    ''' there. A group row, a header, empty space or a null hit-info all give False.
    ''' </summary>
    Public Shared Function IsRow(gv As GridView) As Boolean

        Dim Coordenadas As Point
        Dim Gh As GridHitInfo

        ' Cursor.Position is in screen coordinates, while CalcHitInfo expects coordinates relative
        ' to the grid control, hence the conversion.
        Coordenadas = gv.GridControl.PointToClient(Windows.Forms.Cursor.Position)

        Gh = gv.CalcHitInfo(Coordenadas)

        If Not Gh Is Nothing Then
            If Gh.InRow AndAlso Not Gh.InGroupRow Then
                Return True
            Else
                Return False
            End If

        End If

        Return False

    End Function


    ''' <summary>
    ''' Looks up the certificate active for the invoice date and decides whether invoicing may go
    ''' on. It returns False when there is no certificate, when the certificate has expired, or when
    ''' an error occurs. It returns True otherwise, first showing a warning if expiry is near.
    ''' </summary>
    Public Shared Function ValidaCertificado(InvoiceDate As DateTime) As Boolean

        Try

            Dim NSCertificado As LORVAVEX.MINETRA.Satelites.Facturak.CLS_CertificadoBAL
            NSCertificado = New LORVAVEX.MINETRA.Satelites.Facturak.CLS_CertificadoBAL()

            Dim Certificado As LORVAVEX.MINETRA.Satelites.Facturak.CLS_CertificadoInfo

            Certificado = NSCertificado.GetCertificadoActivo(InvoiceDate)

            If Not Certificado Is Nothing Then
                ' Only the date parts are compared, so a certificate whose ValidTo is today still
                ' passes.
                If Certificado.ValidTo.Date < Now.Date Then
                    MessageBox.Show("Su certificado ha expirado. Favor de configurar nuevo certficado.", "Importnate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' DateDiff by month counts calendar-month boundaries, not whole months. For
                ' example, today 15 January and ValidTo 1 March gives 2, which triggers the
                ' warning although only about six weeks remain. A ValidTo of 31 March also gives
                ' 2.
                If (DateDiff(DateInterval.Month, Now.Date, Certificado.ValidTo)) <= 2 Then
                    MessageBox.Show("Le quedan menos de 2 meses de vigencia a su certificado. Considere solicitar y configurar un nuevo certificado.", "Importante", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                End If

                Return True

            Else
                MessageBox.Show("No cuenta con ningun certificado activo. Favor de configurar certficado.", "Importante", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If


        Catch ex As Exception
            ' Errors are swallowed after being shown, so callers only ever see False and never an
            ' exception.
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when at least one series is configured. A null or empty list shows a
    ''' message and returns False, and any error is shown and also turns into False.
    ''' </summary>
    Public Shared Function ValidaSeries() As Boolean

        Try

            Dim NSSerie As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
            NSSerie = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL()

            Dim Series As List(Of LORVAVEX.MINETRA.Satelites.Facturak.CLS_SerieInfo)

            Series = NSSerie.GetSeries()

            If Not Series Is Nothing AndAlso Series.Count > 0 Then
                Return True
            Else
                MessageBox.Show("No cuenta con SERIE/FOLIOS configurados. Configure nueva serie y folios.", "Importante", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Looks up the field metadata by section and field name and stores it in the item's control
    ''' Tag. It then shows or hides the layout item for the given transport type and colours the
    ''' caption by obligation. If no metadata matches, the item is left untouched, including its
    ''' Tag.
    ''' </summary>
    Public Shared Sub ShowHideField(tipo_transporte As eTipoTransporte, campos As List(Of CLS_Field_Info), item As LayoutControlItem, fieldname As String, section As eCartaPorteSeccion)

        Dim field = campos.Find(Function(x) x.Section = section AndAlso x.FieldName = fieldname)

        If Not field Is Nothing Then

            ' The Tag is what ChangeFieldTypeMandatory, FieldIsValid and ExistsInCatalog read
            ' later. A control that never went through a matching call here will have no
            ' CLS_Field_Info to read.
            item.Control.Tag = field

            ' A null or empty transport list means the field applies to every transport type, so
            ' it is always visible and its obligation is left as configured.
            If (field.TipoTransporte Is Nothing) OrElse Not (field.TipoTransporte.Count > 0) Then
                item.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                ' The NoDefinido entry makes the field visible for every transport type. It still
                ' only shows, though; it does not promote the obligation below.
                If (field.TipoTransporte.Contains(tipo_transporte)) OrElse (field.TipoTransporte.Contains(eTipoTransporte.NoDefinido)) Then
                    item.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Else
                    item.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If


                ' The promotion is written into the shared CLS_Field_Info object itself. Once
                ' promoted, the field stays Mandatory on later calls, even for a transport type
                ' not in its list.
                If field.TipoObligacion = eTipoObligacion.Mandatory_Depending_on_value AndAlso field.TipoTransporte.Contains(tipo_transporte) Then
                    field.TipoObligacion = eTipoObligacion.Mandatory
                End If

            End If

            ' Mandatory captions are drawn in dark red, RGB 192,0,0. Every other obligation gets
            ' black.
            If field.TipoObligacion = eTipoObligacion.Mandatory Then

                item.AppearanceItemCaption.ForeColor = Color.FromArgb(192, 0, 0)


            Else
                If field.TipoObligacion = eTipoObligacion.Not_Used Then

                    item.AppearanceItemCaption.ForeColor = Color.Black

                Else
                    item.AppearanceItemCaption.ForeColor = Color.Black
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets a new obligation on the field info already stored in the item's control Tag, then
    ''' recolours the caption the same way ShowHideField does. Because the object is shared,
    ''' FieldIsValid sees the new obligation right away.
    ''' </summary>
    Public Shared Sub ChangeFieldTypeMandatory(ByVal item As LayoutControlItem, type_mandatory As eTipoObligacion)

        Dim field_info As CLS_Field_Info = TryCast(item.Control.Tag, CLS_Field_Info)
        field_info.TipoObligacion = type_mandatory

        If field_info.TipoObligacion = eTipoObligacion.Mandatory Then

            item.AppearanceItemCaption.ForeColor = Color.FromArgb(192, 0, 0)

        Else
            If field_info.TipoObligacion = eTipoObligacion.Not_Used Then

                item.AppearanceItemCaption.ForeColor = Color.Black

            Else
                item.AppearanceItemCaption.ForeColor = Color.Black
            End If

        End If

    End Sub

    ''' <summary>
    ''' Checks a field with no pattern check and no custom format message.
    ''' </summary>
    Public Shared Sub FieldIsValid(ByVal item As LayoutControlItem)
        FieldIsValid(item, False, Nothing)
    End Sub

    ''' <summary>
    ''' Checks a field, with the pattern check optional and no custom format message.
    ''' </summary>
    Public Shared Sub FieldIsValid(ByVal item As LayoutControlItem, check_pattern As Boolean)
        FieldIsValid(item, check_pattern, Nothing)
    End Sub

    ''' <summary>
    ''' Validates one captured field by throwing an exception whose message names the field;
    ''' returning normally means the field is valid. Only fields whose obligation is Mandatory are
    ''' checked, so optional fields pass even if empty. The optional pattern check only runs for
    ''' mandatory fields.
    ''' </summary>
    Public Shared Sub FieldIsValid(ByVal item As LayoutControlItem, check_pattern As Boolean, format_error_msg As String)


        Dim field_info As CLS_Field_Info = TryCast(item.Control.Tag, CLS_Field_Info)
        ' A missing Tag is treated as an error, not as an optional field, so ShowHideField must
        ' have tagged the control first.
        If field_info Is Nothing Then
            Throw New Exception(String.Format("No se recibió el objeto necesario en el campo [{0}].", item.Text))
        End If

        If Not field_info Is Nothing AndAlso field_info.TipoObligacion = eTipoObligacion.Mandatory Then


            Dim c As Control = item.Control
            Dim error_msg As String = String.Format("El campo [{0}] es obligatorio.", field_info.Description)

            ' Select Case on GetType matches exact types only. A subclass of one of these editors
            ' falls to Case Else and is checked by its Text alone.
            Select Case c.GetType()

                Case GetType(TextEdit)
                    Dim txt = DirectCast(c, TextEdit)
                    If String.IsNullOrWhiteSpace(txt.Text) Then
                        Throw New Exception(error_msg)
                    End If

                Case GetType(SpinEdit)
                    Dim s = DirectCast(c, SpinEdit)
                    ' Zero counts as empty for spin editors, so a mandatory numeric field must be
                    ' strictly positive.
                    If s.Value <= 0 Then
                        Throw New Exception(error_msg & " Debe ser un valor mayor a 0.")
                    End If

                Case GetType(ComboBoxEdit)
                    Dim s = DirectCast(c, ComboBoxEdit)
                    If s.SelectedIndex < 0 Then
                        Throw New Exception(error_msg)
                    End If

                Case GetType(DateEdit)
                    Dim i = DirectCast(c, DateEdit)
                    ' Any date on or before 1 January 1900, including DateTime's minimum value, is
                    ' treated as not entered.
                    If i.DateTime <= New DateTime(1900, 1, 1) Then
                        Throw New Exception(error_msg)
                    End If


                Case Else
                    If String.IsNullOrWhiteSpace(c.Text) Then
                        Throw New Exception(error_msg)
                    End If
            End Select

            If check_pattern AndAlso Not field_info.Pattern Is Nothing Then
                ' The regex runs against the control's Text, not its typed value. Without anchors
                ' in the Pattern, IsMatch succeeds when any substring matches.
                Dim regex = New Text.RegularExpressions.Regex(field_info.Pattern)
                If Not regex.IsMatch(c.Text) Then

                    If String.IsNullOrWhiteSpace(format_error_msg) Then
                        Throw New Exception(String.Format("El valor del campo [{0}] no tiene el formato correcto ({1}).", field_info.Description, field_info.Pattern))
                    Else
                        ' A custom message with "{0}" gets the field description substituted. For
                        ' example, "Formato de {0} inválido" becomes "Formato de RFC inválido"
                        ' when Description is "RFC". A custom message without the placeholder is
                        ' ignored, and the generic "is mandatory" text is thrown instead.
                        If format_error_msg.Contains("{0}") Then
                            Throw New Exception(String.Format(format_error_msg, field_info.Description))
                        Else
                            Throw New Exception(error_msg)
                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Checks the control's value against its catalog with no extra filter.
    ''' </summary>
    Public Shared Function ExistsInCatalog(sender As Object) As Boolean
        Return ExistsInCatalog(sender, Nothing)
    End Function

    ''' <summary>
    ''' Checks that the ButtonEdit's trimmed text exists as a key in the catalog named by the field
    ''' info's HelpBookName. It sets the editor's ErrorText: empty on success, or a "does not exist"
    ''' message on failure. VerifyHelpsValues relies on that ErrorText.
    ''' </summary>
    Public Shared Function ExistsInCatalog(sender As Object, filter As Text.StringBuilder) As Boolean

        Dim item As ButtonEdit = TryCast(sender, ButtonEdit)
        If item Is Nothing Then
            Throw New Exception("No se recibió el control necesario para validar el campo.")
        End If

        Dim catalogo As New CLS_Catalogos_BAL
        Dim field_info As CLS_Field_Info = TryCast(item.Tag, CLS_Field_Info)
        ' The value is trimmed and its single quotes are doubled before going into the condition.
        ' For example, a HelpKeyFieldName of Clave and text " O'Neil " give [Clave] = 'O''Neil'.
        Dim condition As String = String.Format("[{0}] = '{1}'", field_info.HelpKeyFieldName, item.Text.Trim.Replace("'", "''"))

        If Not filter Is Nothing AndAlso filter.Length > 0 Then
            ' The optional filter is added with AND, so it must be a condition in the same syntax
            ' as the key comparison.
            condition = condition & " and " & filter.ToString
        End If

        If catalogo.ValueExists(field_info.HelpBookName, condition) Then
            item.ErrorText = ""
            Return True
        Else
            item.ErrorText = String.Format("La clave ""{0}"" no existe en el catálogo.", item.Text.Trim)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Runs validation on every ButtonEdit in the list, in list order, and stops at the first one
    ''' left with an ErrorText. That control gets focus and an exception naming its field is thrown.
    ''' Controls of other types are skipped.
    ''' </summary>
    Public Shared Sub VerifyHelpsValues(FieldsControls As List(Of Control))

        For Each oControl In FieldsControls

            Dim item As ButtonEdit = TryCast(oControl, ButtonEdit)

            If Not item Is Nothing Then

                item.DoValidate()

                If Not String.IsNullOrWhiteSpace(item.ErrorText) Then

                    item.Focus()

                    Dim field_info As CLS_Field_Info = TryCast(item.Tag, CLS_Field_Info)

                    ' An invalid ButtonEdit without CLS_Field_Info in its Tag does not raise an
                    ' error, and the loop goes on to the next control.
                    If Not field_info Is Nothing Then
                        Throw New Exception(String.Format("El valor del campo [{0}] no es válido: {1}", field_info.Description, item.ErrorText))
                    End If

                End If


            End If

        Next

    End Sub

    ''' <summary>
    ''' Loads the subset configuration for the key and runs it by its Id, with an empty parameter
    ''' table and True as the last argument. An unknown key throws before anything is opened.
    ''' </summary>
    Public Shared Sub OpenSubset(Clave As String)

        Dim NSSubset As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_SubSet
        Dim subset As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_SubsetInfo = NSSubset.GetSubSetConfiguration(Clave)

        If subset Is Nothing Then
            Throw New Exception(String.Format("No existe un Subconjunto con la clave ""{0}"".", Clave))
        End If

        Dim oSubset As New LORVAVEX.MINETRA.WinForms.eBOOK.CLS_Subset()
        oSubset.PerformSubSet(subset.Id, New Hashtable(), True)

    End Sub

    ''' <summary>
    ''' Opens the capture form of the integrator configured under the key, maximized and modal. A
    ''' register_id above zero preselects that record; zero or less opens it with nothing selected.
    ''' Errors, including a missing configuration, are shown as a warning and not rethrown.
    ''' </summary>
    Public Shared Sub ShowIntegratorCapture(clave_integrador As String, register_id As Integer)

        Try

            Dim NSIntegrator As New LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.InternalBooks.CLS_IntegratorConfig_BAL
            Dim config As LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks.CLS_IntegratorConfig_Info = NSIntegrator.GetIntegratorConfig(clave_integrador)

            If config Is Nothing Then
                Throw New Exception("No se ha configurado un integrador para la captura.")
            End If

            ' Using disposes the form once the modal dialog closes.
            Using frm As New LORVAVEX.MINETRA.WinForms.eBOOK.Forms.xEBC850020()
            With frm

                .WindowState = FormWindowState.Maximized
                .IntegratorId = config.Id

                If register_id > 0 Then
                    .SelectedId = register_id
                End If

                .ShowDialog()

            End With
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("ShowIntegratorCapture: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

    End Sub

End Class
End Namespace
