' Lists series in a grid, shows each row's operation type code as a description, and reports
' whether any series has operation type 1 or 5. InitData loads the series table into the grid and
' caches it together with the document type lookup table. The grid display handler and
' ValidarSeriesFolios read those cached tables, so InitData must run first. Ribbon buttons open an
' add-series dialog and then reload, show a print preview, export to Excel or open the find panel.
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports DevExpress.XtraEditors.Repository

Namespace Controles
Public Class CTRL_Series

    ''' <summary>
    ''' Lookup table filled by InitData and filtered by num_doc in GetTipoDocumentoDescription.
    ''' </summary>
    Private dtTIPOS As DataTable
    ''' <summary>
    ''' The same table that is bound to the grid; ValidarSeriesFolios checks its rows.
    ''' </summary>
    Private dtSERIES As DataTable

    Private Sub CTRL_xFEC240012_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception
            MessageBox.Show(String.Format("CTRL_xFEC240012_Load: {0}", ex.Message))
        End Try
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        If e.Column.FieldName = "OperationType" Then
            ' A code with no matching lookup row is shown as empty text.
            e.DisplayText = GetTipoDocumentoDescription(CInt(e.Value))
        End If
    End Sub

#Region "Eventos del ribbon"

    Private Sub AgregarBarButtonItem_Click(sender As System.Object, e As System.EventArgs) Handles AgregarBarButtonItem.Click
        Try
            Dim _Edit As New eFacturasWinForms.xFEC240112
            _Edit.Text = "Alta de Serie"
            _Edit.ShowDialog(Me)
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here,
            ' then the grid is reloaded to include any new series.
            _Edit.Dispose()

            InitData()
        Catch ex As Exception
            MessageBox.Show(String.Format("AgregarBarButtonItem_ItemClick: {0}", ex.Message))
        End Try
    End Sub

    Private Sub PreviewBarButtonItem_Click(sender As Object, e As System.EventArgs) Handles PreviewBarButtonItem.Click
        GridView1.ShowPrintPreview()
    End Sub

    Private Sub Export2ExcelBarButtonItem_Click(sender As System.Object, e As System.EventArgs) Handles Export2ExcelBarButtonItem.Click
        CLS_Excel.ExportAndOpenExcelFile(GridControl1)
    End Sub

    Private Sub SearchBarButtonItem_Click(sender As System.Object, e As System.EventArgs) Handles SearchBarButtonItem.Click
        GridView1.ShowFindPanel()
    End Sub
#End Region

#Region "Inicializacion"

    Public Sub InitData()
        Try
            Dim _BAL As New CLS_SerieBAL
            Dim _Table = _BAL.GetSeriesTable()
            _Table.TableName = "Series"

            dtSERIES = _Table

            Dim _Ds = New DataSet("SERIE")
            _Ds.Tables.Add(_Table)

            Me.GridControl1.DataSource = _Ds.Tables("Series")

            Dim _TiposBAL = New CLS_TipoComprobanteBAL
            dtTIPOS = _TiposBAL.GetTiposComprobanteTable()
        Catch ex As Exception
            MessageBox.Show(String.Format("InitData: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Expects the series in table 0. Adds an integer Folios column and fills it from a hashtable
    ''' keyed by each row's series value.
    ''' </summary>
    Private Sub CargaFoliosConsumidosColumn(dsSeries As DataSet)
        Dim _dtSeries = dsSeries.Tables(0)
        Dim _dtBooks = dsSeries.Tables(1)

        'Carga la columna con folios consumidos
        _dtSeries.Columns.Add("Folios", GetType(System.Int32))

        Dim _BAL As New CLS_SerieBAL
        Dim _hash As Hashtable = _BAL.GetPorcentajeFoliosConsumidos()

        If Not _dtSeries Is Nothing AndAlso _dtSeries.Rows.Count > 0 Then
            For Each dr As DataRow In _dtSeries.Rows
                ' A row whose series value is null is looked up under key 0.
                dr("Folios") = _hash(IIf(IsDBNull(dr(GridColumnSerie.FieldName)), 0, dr(GridColumnSerie.FieldName)))
            Next
        End If

    End Sub

    Private Function GetTipoDocumentoDescription(TipoOperacion As Integer) As String
        Dim _Rtn As String = Nothing
        Try
            Dim _rows() As DataRow
            ' For example, code 5 builds the filter "num_doc=5", and the first matching row's
            ' TypeDescription is returned.
            _rows = dtTIPOS.Select("num_doc=" & TipoOperacion.ToString())

            If (Not _rows Is Nothing) AndAlso (_rows.Length > 0) Then
                _Rtn = CStr(_rows(0)("TypeDescription"))
            Else
                _Rtn = ""
            End If
        Catch ex As Exception
            ' After an error the function returns Nothing, not an empty string.
            MessageBox.Show(String.Format("GetTipoDocumentoDescription: {0}", ex.Message))
        End Try

        Return _Rtn
    End Function
#End Region

#Region "Carga Facturak"
    ''' <summary>
    ''' Returns True when at least one row has OperationType 1 or 5. It returns False when InitData
    ''' has not run or the table is empty.
    ''' </summary>
    Public Function ValidarSeriesFolios() As Boolean
        Dim _Rtn As Boolean = False

        If dtSERIES Is Nothing OrElse dtSERIES.Rows.Count <= 0 Then
            Return _Rtn
        End If

        Dim _rowsIngreso() = dtSERIES.Select("OperationType = 1")
        Dim _rowsEgreso() = dtSERIES.Select("OperationType = 5")

        If (Not _rowsIngreso Is Nothing AndAlso _rowsIngreso.Length > 0) _
            OrElse (Not _rowsEgreso Is Nothing AndAlso _rowsEgreso.Length > 0) Then
            _Rtn = True
        End If

        Return _Rtn
    End Function
#End Region

End Class
End Namespace
