' Lets the user choose an operation type and a series, then returns the chosen series' book id to
' the caller. On the first activation, LoadCombos fills both combos: operation types can be
' limited by ViewOperation, and series come either from the general series table or from the
' series assigned to the logged-in user. Changing the operation type filters the series table's
' DefaultView to that type, and also to ViewSeries when it is set. Accept checks that the
' operation type is configured, stores the row's bookid in OperationBook and closes with
' DialogResult.OK. The bEnableEvents flag is cleared during each handler to block reentrant Accept
' clicks.
Namespace Forms
Public Class PreInvoiceForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Fields"
    ''' <summary>
    ''' Keeps its default of 0 until Accept succeeds; after that it holds the bookid column of the
    ''' selected series row.
    ''' </summary>
    Private m_OperationBook As Integer
#End Region

#Region "Properties"
    Public Property OperationBook As Integer
        Get
            Return m_OperationBook
        End Get
        Set(value As Integer)
            m_OperationBook = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the displayed text, so a blank series comes back as the "(Sin Serie)" label that
    ''' LoadCombos writes into the table.
    ''' </summary>
    Public ReadOnly Property Serie As Object
        Get
            Return SerieComboBox.Text
        End Get
    End Property
    ''' <summary>
    ''' Pasted verbatim inside "Series in (...)" of a DataView RowFilter, so it must already be
    ''' valid filter syntax, for example 'A','B' with quotes for text values.
    ''' </summary>
    Public Property ViewSeries As String
    ''' <summary>
    ''' Comma-separated Ids compared as strings with no trimming: "1,2" keeps Ids 1 and 2, but "1,
    ''' 2" keeps only 1 because " 2" never equals "2".
    ''' </summary>
    Public Property ViewOperation As String
#End Region

#Region "Methods"
#End Region

#Region "Constructors"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
#End Region

#Region "Events"
    Private Sub PreInvoiceForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Loading happens once, because bStart is cleared first and later activations skip the
        ' block.
        If bStart Then
            bStart = False
            If bEnableEvents Then
                Try
                    bEnableEvents = False
                    Me.Cursor = Cursors.WaitCursor
                    FormNameBarStaticItem.Caption = Me.Name
                    Call LoadCombos()
                Catch ex As Exception
                    MessageBox.Show(String.Format("xCPC110010_Activated: {0}", ex.Message),
                                    "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    Me.Cursor = Cursors.Default
                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' This handler does not test bEnableEvents, so it also runs while data is being bound and when
    ''' LoadCombos calls it directly.
    ''' </summary>
    Private Sub OperationTypeComboBox_SelectedValueChanged(sender As Object, e As EventArgs) Handles OperationTypeComboBox.SelectedValueChanged
        Try
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            If OperationTypeComboBox.DataSource IsNot Nothing Then
                Dim IdTipoComprobante As Integer
                With OperationTypeComboBox
                    If .SelectedValue IsNot Nothing Then
                        ' A non-numeric or non-positive value skips filtering and leaves any
                        ' earlier RowFilter in place.
                        If IsNumeric(.SelectedValue) AndAlso CInt(.SelectedValue) > 0 Then
                            IdTipoComprobante = CInt(.SelectedValue)
                            If SerieComboBox.DataSource IsNot Nothing Then
                                ' The exact type check means a data source of any other type, even
                                ' a class derived from DataTable, is never filtered.
                                If GetType(DataTable).Equals(SerieComboBox.DataSource.GetType) Then
                                    If Not String.IsNullOrEmpty(ViewSeries) AndAlso Not ViewSeries.Trim = "" Then
                                        ' For operation type 3 and ViewSeries "'A','B'" the filter
                                        ' becomes "operationtype = 3 and Series in ('A','B')".
                                        DirectCast(SerieComboBox.DataSource, DataTable).DefaultView.RowFilter =
                                                "operationtype = " & IdTipoComprobante &
                                                    " and Series in (" & ViewSeries & ")"
                                    Else
                                        DirectCast(SerieComboBox.DataSource, DataTable).DefaultView.RowFilter =
                                                "operationtype = " & IdTipoComprobante
                                    End If
                                End If
                            End If
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("cboOperationType_SelectedValueChanged: {0}", ex.Message),
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub
    Private Sub AceptarSimpleButton_Click(sender As Object, e As EventArgs) Handles AceptarSimpleButton.Click
        If bEnableEvents Then
            Try
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                If OperationTypeComboBox.DataSource IsNot Nothing AndAlso
                   SerieComboBox.DataSource IsNot Nothing Then
                    If OperationTypeComboBox.SelectedValue IsNot Nothing AndAlso
                       SerieComboBox.SelectedValue IsNot Nothing Then

                        If SerieComboBox.SelectedItem IsNot Nothing Then
                            ' If the selected item is not a DataRowView, the click does nothing
                            ' and shows no message.
                            If GetType(DataRowView).Equals(SerieComboBox.SelectedItem.GetType) Then
                                'Validar que el tipo de operación posea las tablas con que trabajará el eBook 
                                'ya que este proceso afecta a MODULOS DE USUARIO.
                                Dim operationBAL As New LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteBAL
                                Dim operation As New LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteInfo
                                ' Looks up the full record for the selected Id; TipoOperacion
                                ' Ninguno means the operation type was never configured.
                                operation = operationBAL.GetTipoComprobante(CInt(OperationTypeComboBox.SelectedValue))
                                If operation.TipoOperacion = LORVAVEX.MINETRA.Satelites.Facturak.TipoOperacion.Ninguno Then
                                    MessageBox.Show(String.Format("Debe configurar el tipo de operación"), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    ' Exit Sub inside the Try still runs Finally, so the cursor
                                    ' and bEnableEvents are restored.
                                    Exit Sub
                                End If
                                ' Requires a bookid column in whichever table LoadCombos bound,
                                ' whether it is the general series table or the user series table.
                                m_OperationBook = CInt(DirectCast(SerieComboBox.SelectedItem, DataRowView)("bookid"))
                                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If
                        End If
                    Else
                        MessageBox.Show("Debe elegir tanto el tipo de operación como la serie a utilizar.",
                                        "Importante", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    MessageBox.Show("No es posible continuar, favor de revisar que tenga bien configurados los tipos de operación y la serie a utilizar.",
                                    "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("AceptarSimpleButton_Click: {0}", ex.Message),
                                "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

#End Region

#Region "Functions"
    ''' <summary>
    ''' Binds operation types first, then series, then applies the filter. The filter must come
    ''' after both bindings because it reads both combos.
    ''' </summary>
    Private Sub LoadCombos()
        Try
            Dim operationBAL As New LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteBAL
            Dim userSerie As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
            If Not String.IsNullOrWhiteSpace(ViewOperation) Then
                Dim operationList As New List(Of LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteInfo)
                Dim operationToBind As New List(Of LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteInfo)
                operationList = operationBAL.GetTiposComprobanteParaEmision()
                Dim availableList As String()
                availableList = ViewOperation.Split(","c)
                ' The outer loop sets the order, so operations keep the order returned by
                ' GetTiposComprobanteParaEmision, not the order in ViewOperation. Exit For also
                ' keeps repeated Ids in ViewOperation from adding an operation twice.
                For Each opration As LORVAVEX.MINETRA.Satelites.Facturak.CLS_TipoComprobanteInfo In operationList
                    For Each available As String In availableList
                        If available = opration.Id.ToString() Then
                            operationToBind.Add(opration)
                            Exit For
                        End If
                    Next
                Next
                Me.OperationTypeComboBox.DataSource = operationToBind
            Else
                Me.OperationTypeComboBox.DataSource = operationBAL.GetTiposComprobanteParaEmision()
            End If
            ' ValueMember "Id" and DisplayMember "Descripcion" must match properties of
            ' CLS_TipoComprobanteInfo.
            Me.OperationTypeComboBox.ValueMember = "Id"
            Me.OperationTypeComboBox.DisplayMember = "Descripcion"

            Dim data As DataTable
            data = userSerie.GetSeriesTable()

            Dim userbook As New LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.CLS_Book
            Dim bookeFact_UserSerie As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo
            Dim headerTableName As String
            ' The eFact_UserSerie book's header table name decides whether user-assigned series
            ' are considered at all. If it is empty, the general series table stays bound.
            bookeFact_UserSerie = userbook.GetBook("eFact_UserSerie")
            headerTableName = bookeFact_UserSerie.HeaderTableName
            'Series asignadas al usuario
            If Not String.IsNullOrEmpty(headerTableName) Then
                Dim userSeriesBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_UserSerieBAL
                'Verifica que si existan las tablas
                Dim existsUserSerie As List(Of LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_UserSerieInfo)
                ' "0=0" matches every row, so this works as an existence probe. An empty result
                ' keeps the general series table.
                existsUserSerie = userSeriesBAL.GetUserSerie("0=0")
                'Si Usuario Serie posee información, es que existen las tablas y caso contrario no existen.
                If existsUserSerie.Count > 0 Then
                    ' Single quotes in the login are doubled before it is placed in the filter, so
                    ' O'Neil becomes 'O''Neil'.
                    data = userSeriesBAL.GetUserSerieAsDataTable("us.AsignadoAUsuario='" & Replace(LORVAVEX.PROCNASA.GLOBAL.gUsuario.Login, "'", "''") & "'")
                End If
            End If

            ' Writes the label into the table rows themselves, so a ViewSeries filter applied
            ' later compares against "(Sin Serie)" rather than an empty value.
            For Each row As DataRow In data.Select("Series is null or Series = ''")
                row("Series") = "(Sin Serie)"
            Next

            Me.SerieComboBox.DataSource = data
            ' The series table must contain num_doc and Series columns, and also the operationtype
            ' column used by the filter.
            Me.SerieComboBox.ValueMember = "num_doc"
            Me.SerieComboBox.DisplayMember = "Series"

            ' Calling the handler directly applies the filter for whichever operation type became
            ' selected during binding.
            Call OperationTypeComboBox_SelectedValueChanged(OperationTypeComboBox, New EventArgs)
        Catch ex As Exception
            MessageBox.Show("FC210010.LoadCombos: " & ex.Message)
        End Try
    End Sub

#End Region

End Class
End Namespace
