' A user control with two DevExpress tree lists: one of capture nodes whose Tag strings decide
' which leaves can be checked, and one of series nodes built from a business-layer table. InitData
' has to run before getSeries or GetIntegrators, because it fills dtSERIES, which getSeries clones
' and searches. The check handlers clear or check a node's subtree and then recompute its
' ancestors. IE-tagged nodes and non-ATF leaves are forced unchecked and drawn disabled.
' GetIntegrators pairs each checked series row that has a book with each checked non-PPL capture
' leaf, then appends the PPL leaves' tags unchanged.
Namespace Controles
Public Class CTRL_SeleccionarIntegradores
    Public Property TreeList As DevExpress.XtraTreeList.Nodes.TreeListNode
    ''' <summary>
    ''' Stays Nothing until InitData loads it, so calling getSeries earlier fails on Clone and
    ''' rethrows with the "getSeries:" prefix.
    ''' </summary>
    Private dtSERIES As DataTable

    Private Sub CTRL_SeleccionarIntegradores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Needs at least three root capture nodes; with fewer, indexing raises an out-of-range
        ' error at load.
        TreeListCapturas.Nodes(0).Expand()
        TreeListCapturas.Nodes(1).Expand()
        TreeListCapturas.Nodes(2).Expand()
    End Sub

    Private Sub TreeListCapturas_BeforeCheckNode(sender As Object, e As DevExpress.XtraTreeList.CheckNodeEventArgs) Handles TreeListCapturas.BeforeCheckNode
        Try
            Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode = e.Node
            If node.Checked Then
                ' Checked is the state before the click, so clicking a checked node clears its
                ' whole subtree and clicking an unchecked one checks it.
                node.UncheckAll()
            Else
                node.CheckAll()

                ' CheckAll also checks ineligible leaves, so this sweep over every checked node in
                ' the tree unchecks leaves whose Tag lacks "_ATF_" or contains "IE_". A Tag
                ' "A_ATF_B" stays checked, while "A_PPL_B" and "IE_ATF_C" are cleared.
                For Each item In TreeListCapturas.GetAllCheckedNodes()
                    If item.HasChildren = False Then
                        If item.Tag.ToString.Contains("_ATF_") = False OrElse item.Tag.ToString.Contains("IE_") Then
                            item.CheckState = CheckState.Unchecked
                        End If
                    End If
                Next
            End If

            'Bucle que revisa los nodes padres hasta llegar a la categoria.
            While node.ParentNode IsNot Nothing
                node = node.ParentNode
                ' Only direct children are tested. A parent with no checked child is cleared, but
                ' it is set checked only when the clicked node's Tag has "ATF" and no "IE";
                ' otherwise it keeps its state.
                Dim oneOfChilds As Boolean = OneOfChildsIsChecked(node)
                If oneOfChilds Then
                    If e.Node.Tag.ToString.Contains("ATF") AndAlso e.Node.Tag.ToString.Contains("IE") = False Then
                        node.CheckState = CheckState.Checked
                    End If
                Else
                    node.CheckState = CheckState.Unchecked
                End If
            End While

            If e.Node.HasChildren = False Then
                ' A leaf tagged with IE but not _ATF_ is forced to unchecked. CanCheck stays true
                ' so the event goes on with that forced state.
                If e.Node.Tag.ToString.Contains("_ATF_") = False AndAlso e.Node.Tag.ToString.Contains("IE") Then
                    e.State = CheckState.Unchecked
                    e.CanCheck = True
                End If
            End If

            ' This also covers IE-tagged nodes with children, which the previous test skipped.
            If e.Node.Tag.ToString.Contains("IE") Then
                e.State = CheckState.Unchecked
                e.CanCheck = True
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("TreeListCapturas_BeforeCheckNode: {0}", ex.Message))
        End Try
    End Sub

    Private Sub TreeListCapturas_CustomDrawNodeCheckBox(sender As Object, e As DevExpress.XtraTreeList.CustomDrawNodeCheckBoxEventArgs) Handles TreeListCapturas.CustomDrawNodeCheckBox
        Try
            ' Drawing repeats the check rules, so non-ATF leaves and IE nodes show disabled and
            ' are reset to unchecked on every repaint, even if code elsewhere checked them.
            If e.Node.HasChildren = False AndAlso e.Node.Tag.ToString.Contains("_ATF_") = False Then
                e.ObjectArgs.State = DevExpress.Utils.Drawing.ObjectState.Disabled
                e.Node.CheckState = CheckState.Unchecked
            End If
            If e.Node.Tag.ToString.Contains("IE") Then
                e.ObjectArgs.State = DevExpress.Utils.Drawing.ObjectState.Disabled
                e.Node.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("TreeListCapturas_CustomDrawNodeCheckBox: {0}", ex.Message))
        End Try
    End Sub

    Private Sub TreeListCapturas_BeforeExpand(sender As Object, e As DevExpress.XtraTreeList.BeforeExpandEventArgs) Handles TreeListCapturas.BeforeExpand
        Try
            ' IE nodes can't be expanded, which keeps their children hidden.
            If e.Node.Tag.ToString.Contains("IE") Then
                e.CanExpand = False
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("TreeListCapturas_BeforeExpand: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Same subtree toggle as the capture tree, with no Tag filtering: each ancestor ends up
    ''' checked exactly when one of its direct children is.
    ''' </summary>
    Private Sub TreeListSeries_BeforeCheckNode(sender As Object, e As DevExpress.XtraTreeList.CheckNodeEventArgs) Handles TreeListSeries.BeforeCheckNode
        Try
            Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode = e.Node
            If node.Checked Then
                node.UncheckAll()
            Else
                node.CheckAll()
            End If
            'Bucle que revisa los nodes padres hasta llegar a la categoria.
            While node.ParentNode IsNot Nothing
                node = node.ParentNode

                Dim oneOfChilds As Boolean = OneOfChildsIsChecked(node)
                If oneOfChilds Then
                    node.CheckState = CheckState.Checked
                Else
                    node.CheckState = CheckState.Unchecked
                End If
            End While
        Catch ex As Exception
            MessageBox.Show(String.Format("TreeListSeries_BeforeCheckNode: {0}", ex.Message))
        End Try
    End Sub

    Sub InitData()
        Try
            Dim oBal As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
            dtSERIES = oBal.GetSeriesTable()

            ' With no rows the tree is left unchanged and dtSERIES keeps the returned value.
            If dtSERIES Is Nothing OrElse dtSERIES.Rows.Count <= 0 Then
                Return
            End If

            For Each row As DataRow In dtSERIES.Rows
                ' A DBNull series becomes an empty string and is skipped below.
                Dim serie As Object = row("Series").ToString

                If Not String.IsNullOrWhiteSpace(serie) Then
                    ' The lookup covers the whole tree by the "Series" field, so rows that share a
                    ' series add one node. The first such row's OperationType picks its group.
                    If Not NodeExists("Series", serie) Then
                        Dim nodeSerie As DevExpress.XtraTreeList.Nodes.TreeListNode = Nothing
                        ' OperationType 1 goes under root 0 and 5 under root 1. Any other value
                        ' adds no node, and a null value makes CInt throw, which the handler
                        ' reports.
                        Select Case CInt(row("OperationType"))
                            Case 1 'NOTA: VALOR CAPTURADO EN TABLA LOCAL 2020-09-11
                                nodeSerie = TreeListSeries.AppendNode(Nothing, TreeListSeries.Nodes(0).Id, serie)
                            Case 5
                                nodeSerie = TreeListSeries.AppendNode(Nothing, TreeListSeries.Nodes(1).Id, serie)
                        End Select
                        If nodeSerie IsNot Nothing Then
                            nodeSerie.SetValue(0, serie)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(String.Format("InitData: {0}", ex.Message))
        End Try
    End Sub

    Function getSeries() As DataTable
        Try
            ' Clone copies only the schema, so the result holds just the rows added below.
            Dim dt As DataTable = dtSERIES.Clone
            For Each item In TreeListSeries.GetAllCheckedNodes()
                If item.CheckState = CheckState.Checked AndAlso item.HasChildren = False Then
                    ' Quotes are doubled for the filter expression. When several rows share the
                    ' series, only the first is copied, and First throws if none match.
                    Dim Row = dtSERIES.Select(String.Format("Series = '{0}'", item.GetValue(0).ToString.Replace("'", "''"))).First
                    dt.Rows.Add(Row.ItemArray)
                End If
            Next
            Return dt
        Catch ex As Exception
            Throw New Exception(String.Format("getSeries: {0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Returns False for a node with no children. Grandchildren are not inspected.
    ''' </summary>
    Private Function OneOfChildsIsChecked(node As DevExpress.XtraTreeList.Nodes.TreeListNode) As Boolean
        Dim isChecked As Boolean = False
        For Each childrenNode As DevExpress.XtraTreeList.Nodes.TreeListNode In node.Nodes
            If childrenNode.CheckState = CheckState.Checked Then
                isChecked = True
            End If
        Next
        Return isChecked
    End Function

    Function GetIntegrators() As List(Of String)
        Try
            Dim dt As DataTable = getSeries()

            Dim cp = TreeListCapturas.GetAllCheckedNodes()
            ' Returns Nothing rather than an empty list when no capture is checked. getSeries has
            ' already run, so its errors still surface.
            If cp Is Nothing OrElse cp.Count <= 0 Then
                Return Nothing
            End If

            Dim oBalAtf As New CartaPorteCore.BusinessLayer.CLS_CartaPorteAutoTransporteFederal_BAL
            Dim lstIntegradores As New List(Of String)

            For Each itm As DataRow In dt.Rows

                Dim bookId As Integer = itm("BookId")
                Dim oBookBal As New LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.CLS_Book
                Dim mBook = oBookBal.GetBook(bookId)

                ' The book only gates the result: a selected series with no book is passed over.
                If mBook Is Nothing Then
                    ' This Continue For skips to the next series row.
                    Continue For
                End If

                Dim tipoOperacion As Integer = itm("OperationType")
                Dim serie As String = LORVAVEX.EVRERA.Funciones.RemoveSpecialCharacters(itm("Series").ToString).ToUpper

                For Each item In cp
                    If item.HasChildren = False Then

                        If item.Tag.ToString.Contains("_PPL_") Then
                            ' Inside the inner loop this skips only the current capture leaf. PPL
                            ' leaves are added once, after every series row has been handled.
                            Continue For
                        End If

                        ' For Tag "X_ATF" with normalized series "B12", this gives "X_ATF_B12_",
                        ' which becomes "X_ATF_B12_T" for OperationType 5. Other types keep the
                        ' trailing underscore.
                        Dim integrator As String = String.Format("{0}_{1}_", item.Tag, serie)

                        If tipoOperacion = 1 Then
                            integrator &= "I"
                        ElseIf tipoOperacion = 5 Then
                            integrator &= "T"
                        End If

                        If Not String.IsNullOrWhiteSpace(integrator) Then
                            lstIntegradores.Add(integrator)
                        End If
                    End If
                Next
            Next

            ' PPL leaves are added whatever series or books are selected, so they appear even when
            ' no series row yields entries.
            For Each item In cp
                If item.HasChildren = False Then
                    If item.Tag.ToString.Contains("_PPL_") Then
                        Dim itm As String = item.Tag
                        If Not String.IsNullOrWhiteSpace(itm) Then
                            lstIntegradores.Add(itm)
                        End If
                    End If
                End If
            Next
            Return lstIntegradores

        Catch ex As Exception
            ' Rethrown as a plain Exception carrying only the message text, so callers lose the
            ' original exception type.
            Throw New Exception(String.Format("CrearIntegradores: {0}", ex.Message))
        End Try
    End Function

    Private Function NodeExists(fieldName As String, Value As String) As Boolean
        ' FindNodeByFieldValue returns Nothing when no node in TreeListSeries has that value in
        ' the field.
        Dim tmpNode As DevExpress.XtraTreeList.Nodes.TreeListNode = TreeListSeries.FindNodeByFieldValue(fieldName, Value)
        If tmpNode IsNot Nothing Then
            Return True
        End If
        Return False
    End Function
End Class
End Namespace
