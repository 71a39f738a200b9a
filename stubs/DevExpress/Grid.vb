' Stands in for the DevExpress control suite (DevExpress.XtraGrid): the grid control, its grid view
' and columns. A Windows Forms DataGridView shows the DataSource (DataTable, DataView, lists,
' BindingSource) through the view's columns (FieldName, Caption, Visible, VisibleIndex, format, check
' values) and the preview field's text under each row;
' a row handle is the DataGridView row index.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid
    ''' <summary>
    ''' A DataGridView inside a user control stands in for the DevExpress grid. GridControl owns the
    ''' DataGridView and a find panel. The GridView set as its MainView builds the DataGridView
    ''' columns from its GridColumns and binds the DataSource on every DataSource set and on
    ''' EndInit. The view hooks the grid's paint, format, double-click and data-error events. It
    ''' uses them to draw check boxes, progress bars and preview text and to raise its own RowStyle,
    ''' CustomColumnDisplayText and DoubleClick events. Row handles are DataGridView row indexes,
    ''' and Integer.MinValue is returned when no row is focused or hit.
    ''' </summary>
    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String = ""
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class

    Public Class GridLevelNodeCollection
        Inherits List(Of GridLevelNode)
    End Class

    Public Class GridSummaryItem
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    ''' <summary>The grid: a find panel over a DataGridView that its MainView fills.</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Friend ReadOnly Grid As New DataGridView With {
            .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersWidth = 24, .BackgroundColor = SystemColors.Window,
            .AllowUserToResizeRows = False, .MultiSelect = True}
        Friend ReadOnly FindPanel As New Panel With {.Dock = DockStyle.Top, .Height = 28, .Visible = False}
        Friend ReadOnly FindBox As New TextBox With {.Location = New Point(4, 4), .Width = 220}
        Private _dataSource As Object
        Private _mainView As BaseView

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        ''' <summary>
        ''' Level nodes and their detail views are kept but never shown: only MainView's rows are
        ''' displayed, with none of the master-detail expansion the DevExpress grid builds from its
        ''' level tree.
        ''' </summary>
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public Property MenuManager As Object

        Public Sub New()
            Dim findButton As New Button With {.Text = "Buscar", .Location = New Point(230, 3), .Height = 22}
            Dim closeButton As New Button With {.Text = "X", .Location = New Point(310, 3), .Width = 24, .Height = 22}
            FindPanel.Controls.AddRange({FindBox, findButton, closeButton})
            AddHandler findButton.Click, Sub() FindNext()
            AddHandler closeButton.Click, Sub() FindPanel.Visible = False
            AddHandler FindBox.KeyDown, Sub(s, e)
                                            If e.KeyCode = Keys.Enter Then FindNext() : e.SuppressKeyPress = True
                                        End Sub
            Controls.Add(Grid)
            Controls.Add(FindPanel)
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                TryCast(_mainView, GridView)?.Bind()
            End Set
        End Property

        Public Sub ShowPrintPreview()
            TryCast(_mainView, GridView)?.ShowPrintPreview()
        End Sub

        ''' <summary>Moves focus to the next row whose shown text holds the find text.</summary>
        Private Sub FindNext()
            ' The find box only moves focus to the next row with a matching visible cell, wrapping
            ' past the last row. No rows are filtered out or highlighted, as the DevExpress find
            ' panel does.
            Dim text = FindBox.Text.Trim()
            If text = "" OrElse Grid.Rows.Count = 0 Then Return
            Dim start = If(Grid.CurrentRow Is Nothing, -1, Grid.CurrentRow.Index)
            For k = 1 To Grid.Rows.Count
                Dim row = Grid.Rows((start + k) Mod Grid.Rows.Count)
                If row.Cells.Cast(Of DataGridViewCell)().Any(Function(c) c.Visible AndAlso Convert.ToString(c.FormattedValue).IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0) Then
                    Dim col = Grid.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) c.Visible)
                    If col IsNot Nothing Then Grid.CurrentCell = row.Cells(col.Index)
                    Return
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            TryCast(_mainView, GridView)?.Bind()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridColumnSummary
        Inherits List(Of GridSummaryItem)
    End Class

    Public Class GridColumn
        Inherits Component
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property Summary As New GridColumnSummary
        Private _visibleIndex As Integer = -1
        Friend Property View As GridView

        ''' <summary>A column is shown while it has a visible index; showing a hidden one puts it at the end.</summary>
        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If Not value OrElse View Is Nothing Then
                    VisibleIndex = If(value, 0, -1)
                Else
                    VisibleIndex = View.Columns.Max(Function(c) c.VisibleIndex) + 1
                End If
            End Set
        End Property

        ''' <summary>The place among the shown columns; -1 hides the column. A view that shows data
        ''' shows the change at once.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = Math.Max(-1, value)
                View?.ShowColumns()
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As GridView

        Friend Sub New(view As GridView)
            _view = view
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns : Add(c) : Next
        End Sub
        ''' <summary>The column bound to the field, or else the one with the name.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)),
                          Me.FirstOrDefault(Function(c) c.Name = fieldName))
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property ViewCaption As String = ""
        Public Overridable Property GridControl As GridControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, value As Object, displayText As String, rowHandle As Integer)
            Me.Column = column : Me.Value = value : Me.DisplayText = displayText : Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public ReadOnly Property RowHandle As Integer
        Public Property DisplayText As String
    End Class

    Public Delegate Sub CustomColumnDisplayTextEventHandler(sender As Object, e As CustomColumnDisplayTextEventArgs)
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
        Public Property RowHandle As Integer = Integer.MinValue
        Public Property Column As GridColumn
        Public Property InRow As Boolean
        Public Property InGroupRow As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class OptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsMenu
        Public Property EnableFooterMenu As Boolean = True
    End Class

    ''' <summary>
    ''' Only ShowPreview and ColumnAutoWidth change what is shown here. The footer with column
    ''' summaries and the group panel are never drawn, whatever ShowFooter, ShowGroupPanel and the
    ''' columns' Summary items say, unlike in the DevExpress grid.
    ''' </summary>
    Public Class GridOptionsView
        Private _showPreview As Boolean
        Friend Event Changed As EventHandler
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowPreview As Boolean
            Get
                Return _showPreview
            End Get
            Set(value As Boolean)
                _showPreview = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property FooterPanel As New AppearanceObject
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    ''' <summary>The table view of a grid control.</summary>
    Public Class GridView
        Inherits BaseView

        Public Event DoubleClick As EventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Private _grid As GridControl

        Public ReadOnly Property Columns As New GridColumnCollection(Me)
        Public ReadOnly Property OptionsBehavior As New OptionsBehavior
        Public ReadOnly Property OptionsMenu As New OptionsMenu
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property Appearance As New GridViewAppearances
        Private _previewFieldName As String = ""

        Public Sub New()
            AddHandler OptionsView.Changed, Sub() ShowPreviewRows()
        End Sub

        ''' <summary>The field whose text OptionsView.ShowPreview shows under each row.</summary>
        Public Property PreviewFieldName As String
            Get
                Return _previewFieldName
            End Get
            Set(value As String)
                _previewFieldName = If(value, "")
                ShowPreviewRows()
            End Set
        End Property

        Public Overrides Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If _grid Is value Then Return
                If _grid IsNot Nothing Then Unhook(_grid.Grid)
                _grid = value
                If _grid IsNot Nothing Then
                    Hook(_grid.Grid)
                    If _grid.MainView Is Nothing Then _grid.MainView = Me
                End If
            End Set
        End Property

        Private ReadOnly Property Dgv As DataGridView
            Get
                Return If(_grid IsNot Nothing AndAlso _grid.MainView Is Me, _grid.Grid, Nothing)
            End Get
        End Property

        Public ReadOnly Property DataSource As Object
            Get
                Return _grid?.DataSource
            End Get
        End Property

        Private Sub Hook(g As DataGridView)
            AddHandler g.DoubleClick, AddressOf GridDoubleClick
            AddHandler g.CellFormatting, AddressOf GridCellFormatting
            AddHandler g.CellPainting, AddressOf GridCellPainting
            AddHandler g.DataError, AddressOf GridDataError
            AddHandler g.RowPostPaint, AddressOf GridRowPostPaint
        End Sub

        Private Sub Unhook(g As DataGridView)
            RemoveHandler g.DoubleClick, AddressOf GridDoubleClick
            RemoveHandler g.CellFormatting, AddressOf GridCellFormatting
            RemoveHandler g.CellPainting, AddressOf GridCellPainting
            RemoveHandler g.DataError, AddressOf GridDataError
            RemoveHandler g.RowPostPaint, AddressOf GridRowPostPaint
        End Sub

        ''' <summary>Builds the grid's columns from this view's columns (or from the data when the
        ''' view has none) and binds the data source.</summary>
        Friend Sub Bind()
            Dim g = Dgv
            If g Is Nothing Then Return
            g.DataSource = Nothing
            g.Columns.Clear()
            g.ReadOnly = Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly
            g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            Dim src = _grid.DataSource
            If src Is Nothing Then Return
            ' Hidden columns are built too (after the shown ones), so that showing one needs no new binding.
            Dim cols = Columns.OrderBy(Function(c) If(c.Visible, c.VisibleIndex, Integer.MaxValue)).ToList()
            Dim fields = ListBindingHelper.GetListItemProperties(src)
            If Columns.Count = 0 Then
                g.AutoGenerateColumns = True
            Else
                g.AutoGenerateColumns = False
                For Each c In cols
                    Dim dc As DataGridViewColumn
                    Dim fieldType = fields.Find(c.FieldName, True)?.PropertyType
                    Dim check = TryCast(c.ColumnEdit, RepositoryItemCheckEdit)
                    If check IsNot Nothing Then
                        dc = New DataGridViewCheckBoxColumn With {.TrueValue = check.ValueChecked, .FalseValue = check.ValueUnchecked, .IndeterminateValue = check.ValueGrayed}
                    ElseIf fieldType Is GetType(Boolean) Then
                        dc = New DataGridViewCheckBoxColumn
                    ElseIf TypeOf c.ColumnEdit Is RepositoryItemPictureEdit OrElse fieldType Is GetType(Byte()) Then
                        dc = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                    Else
                        dc = New DataGridViewTextBoxColumn
                    End If
                    dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                    dc.DataPropertyName = c.FieldName
                    dc.HeaderText = If(c.Caption <> "", c.Caption, c.FieldName)
                    dc.Tag = c
                    dc.Width = c.Width
                    dc.Visible = c.Visible
                    dc.MinimumWidth = 20
                    dc.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly
                    dc.DefaultCellStyle.Format = c.DisplayFormat.CellFormat
                    If c.DisplayFormat.FormatType = FormatType.Numeric Then dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    g.Columns.Add(dc)
                Next
            End If
            ' The form's binding context keeps the list's position; a list that shrank since (a row
            ' deleted) leaves it past the end, and Mono's grid then throws when bound to it again:
            ' the grid then takes a binding context of its own.
            Dim cm = TryCast(g.BindingContext?(src), CurrencyManager)
            If cm IsNot Nothing AndAlso cm.Position >= cm.Count Then g.BindingContext = New BindingContext()
            g.DataSource = src
            ShowPreviewRows()
        End Sub

        ''' <summary>Shows the columns that are visible now and hides the rest. A shown column out of
        ''' its visible order gets the columns built again (Mono's grid moves no column reliably).</summary>
        Friend Sub ShowColumns()
            Dim g = Dgv
            If g Is Nothing Then Return
            Dim built = g.Columns.Cast(Of DataGridViewColumn)().Where(Function(dc) TypeOf dc.Tag Is GridColumn).ToList()
            For Each dc In built
                dc.Visible = DirectCast(dc.Tag, GridColumn).Visible
            Next
            Dim shown = built.Where(Function(dc) dc.Visible).OrderBy(Function(dc) dc.DisplayIndex).Select(Function(dc) DirectCast(dc.Tag, GridColumn)).ToList()
            If Not shown.SequenceEqual(shown.OrderBy(Function(c) c.VisibleIndex)) Then Bind()
        End Sub

        ''' <summary>The height of the text under each row that the preview shows, 0 without preview.</summary>
        Private Function PreviewHeight(g As DataGridView) As Integer
            Return If(OptionsView.ShowPreview AndAlso PreviewFieldName <> "", 2 * g.Font.Height + 6, 0)
        End Function

        ''' <summary>Makes the rows tall enough for the preview text (drawn in GridRowPostPaint) and
        ''' keeps the cells' own content above it.</summary>
        Private Sub ShowPreviewRows()
            Dim g = Dgv
            If g Is Nothing Then Return
            Dim extra = PreviewHeight(g)
            g.RowsDefaultCellStyle.Padding = New Padding(0, 0, 0, extra)
            g.RowTemplate.Height = g.Font.Height + 9 + extra
            For Each row As DataGridViewRow In g.Rows
                row.Height = g.RowTemplate.Height
            Next
            g.Invalidate()
        End Sub

        Private Sub GridRowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            Dim g = Dgv
            Dim extra = PreviewHeight(g)
            If extra = 0 OrElse e.RowIndex < 0 Then Return
            Dim left = e.RowBounds.X + If(g.RowHeadersVisible, g.RowHeadersWidth, 0)
            Dim columnsWidth = g.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Sum(Function(c) c.Width)
            Dim width = Math.Min(columnsWidth - g.HorizontalScrollingOffset, e.RowBounds.Right - left)
            Dim r As New Rectangle(left, e.RowBounds.Bottom - extra, width, extra - 1)
            Dim rs As New RowStyleEventArgs(e.RowIndex)
            RaiseEvent RowStyle(Me, rs)
            Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0
            Dim back = If(selected, e.InheritedRowStyle.SelectionBackColor, If(rs.Appearance.BackColor.IsEmpty, e.InheritedRowStyle.BackColor, rs.Appearance.BackColor))
            Dim fore = If(selected, e.InheritedRowStyle.SelectionForeColor, Color.RoyalBlue)
            If back.IsEmpty Then back = If(selected, SystemColors.Highlight, g.BackgroundColor)
            If fore.IsEmpty Then fore = SystemColors.HighlightText
            Using brush As New SolidBrush(back)
                e.Graphics.FillRectangle(brush, r)
            End Using
            Dim text = Convert.ToString(GetRowCellValue(e.RowIndex, PreviewFieldName))
            TextRenderer.DrawText(e.Graphics, text, g.Font, Rectangle.Inflate(r, -6, -1), fore,
                                  TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
        End Sub

        Private Function ColumnOf(dc As DataGridViewColumn) As GridColumn
            Dim c = TryCast(dc.Tag, GridColumn)
            If c Is Nothing Then c = New GridColumn With {.FieldName = dc.DataPropertyName, .Name = dc.Name, .Caption = dc.HeaderText}
            Return c
        End Function

        Private Sub GridDoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Private Sub GridDataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Private Sub GridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Dgv Is Nothing Then Return
            Dim rs As New RowStyleEventArgs(e.RowIndex)
            RaiseEvent RowStyle(Me, rs)
            If Not rs.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = rs.Appearance.BackColor
            If Not rs.Appearance.ForeColor.IsEmpty Then e.CellStyle.ForeColor = rs.Appearance.ForeColor
            Dim dc = Dgv.Columns(e.ColumnIndex)
            If TypeOf dc Is DataGridViewTextBoxColumn Then
                Dim col = ColumnOf(dc)
                Dim text = col.DisplayFormat.GetDisplayText(e.Value)
                Dim args As New CustomColumnDisplayTextEventArgs(col, e.Value, text, e.RowIndex)
                RaiseEvent CustomColumnDisplayText(Me, args)
                If args.DisplayText <> text OrElse col.DisplayFormat.FormatString.Contains("{0") Then
                    e.Value = args.DisplayText : e.FormattingApplied = True
                End If
            End If
        End Sub

        ''' <summary>Check-edit cells draw a box ticked by the editor's values (above any preview text);
        ''' progress bar cells draw their percentage as a bar.</summary>
        Private Sub GridCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Dgv Is Nothing Then Return
            Dim col = TryCast(Dgv.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim check = TryCast(col?.ColumnEdit, RepositoryItemCheckEdit)
            If check IsNot Nothing Then
                e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground)
                Dim area = e.CellBounds
                area.Height -= e.CellStyle.Padding.Bottom
                Dim box As New Rectangle(area.X + (area.Width - 13) \ 2, area.Y + (area.Height - 13) \ 2, 13, 13)
                Select Case check.CheckStateOf(e.Value)
                    Case CheckState.Checked : ControlPaint.DrawCheckBox(e.Graphics, box, ButtonState.Checked Or ButtonState.Flat)
                    Case CheckState.Indeterminate : ControlPaint.DrawMixedCheckBox(e.Graphics, box, ButtonState.Checked Or ButtonState.Flat)
                    Case Else : ControlPaint.DrawCheckBox(e.Graphics, box, ButtonState.Normal Or ButtonState.Flat)
                End Select
                e.Handled = True
                Return
            End If
            If col Is Nothing OrElse Not TypeOf col.ColumnEdit Is RepositoryItemProgressBar Then Return
            Dim v As Double
            If e.Value Is Nothing OrElse IsDBNull(e.Value) OrElse Not Double.TryParse(Convert.ToString(e.Value), v) Then v = 0
            e.PaintBackground(e.CellBounds, True)
            Dim r = Rectangle.Inflate(e.CellBounds, -3, -4)
            e.Graphics.FillRectangle(Brushes.LightSteelBlue, New Rectangle(r.X, r.Y, CInt(r.Width * Math.Max(0, Math.Min(100, v)) / 100), r.Height))
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
            TextRenderer.DrawText(e.Graphics, $"{v:0}%", e.CellStyle.Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            e.Handled = True
        End Sub

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(Dgv?.Rows.Count, 0)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return DataRowCount
            End Get
        End Property

        ''' <summary>Rows are never grouped here.</summary>
        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            ' This is always False because rows are never grouped here. The DevExpress grid
            ' returns True for group row handles, which are negative.
            Return False
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Dim g = Dgv
                Return If(g Is Nothing OrElse g.CurrentRow Is Nothing, Integer.MinValue, g.CurrentRow.Index)
            End Get
            Set(value As Integer)
                Dim g = Dgv
                If g Is Nothing OrElse value < 0 OrElse value >= g.Rows.Count Then Return
                Dim col = g.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) c.Visible)
                If col IsNot Nothing Then g.CurrentCell = g.Rows(value).Cells(col.Index)
            End Set
        End Property

        ''' <summary>The data object of a row: a DataRowView for tables, the item for lists.</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            Dim g = Dgv
            If g Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= g.Rows.Count Then Return Nothing
            Return g.Rows(rowHandle).DataBoundItem
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return TryCast(GetRow(rowHandle), DataRowView)?.Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return Nothing
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then Return If(drv.Row.Table.Columns.Contains(fieldName), drv(fieldName), Nothing)
            Dim pd = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            Return pd?.GetValue(row)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return If(column Is Nothing, Nothing, GetRowCellValue(rowHandle, column.FieldName))
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        ''' <summary>The index in the data source of the focused row.</summary>
        Public Function GetFocusedDataSourceRowIndex() As Integer
            Dim g = Dgv
            If g Is Nothing OrElse g.CurrentRow Is Nothing Then Return -1
            Dim item = g.CurrentRow.DataBoundItem
            Dim list = TryCast(ListOf(g), IList)
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv.Row.Table.Rows.IndexOf(drv.Row)
            Return If(list Is Nothing, g.CurrentRow.Index, list.IndexOf(item))
        End Function

        Private Function ListOf(g As DataGridView) As Object
            Dim src = g.DataSource
            Dim bs = TryCast(src, BindingSource)
            If bs IsNot Nothing Then Return bs.List
            If TypeOf src Is DataTable Then Return DirectCast(src, DataTable).DefaultView
            If TypeOf src Is IListSource Then Return DirectCast(src, IListSource).GetList()
            Return src
        End Function

        Public Function GetSelectedRows() As Integer()
            Dim g = Dgv
            If g Is Nothing Then Return New Integer() {}
            Dim rows = g.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).Union(
                g.SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) c.RowIndex)).Distinct().OrderBy(Function(i) i).ToList()
            If rows.Count = 0 AndAlso g.CurrentRow IsNot Nothing Then rows.Add(g.CurrentRow.Index)
            Return rows.ToArray()
        End Function

        ''' <summary>Removes the row's object from the data source.</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            DeleteItems({GetRow(rowHandle)})
        End Sub

        Public Sub DeleteSelectedRows()
            DeleteItems(GetSelectedRows().Select(Function(h) GetRow(h)).ToList())
        End Sub

        Private Sub DeleteItems(items As IEnumerable(Of Object))
            Dim g = Dgv
            If g Is Nothing Then Return
            Dim list = TryCast(ListOf(g), IList)
            For Each item In items.Where(Function(i) i IsNot Nothing).ToList()
                Dim drv = TryCast(item, DataRowView)
                If drv IsNot Nothing Then
                    drv.Delete()
                ElseIf list IsNot Nothing AndAlso Not list.IsReadOnly AndAlso Not list.IsFixedSize Then
                    list.Remove(item)
                End If
            Next
            RefreshData()
        End Sub

        ''' <summary>Shows the data source again as it now is, keeping the focused row where it can.</summary>
        Public Sub RefreshData()
            Dim g = Dgv
            If g Is Nothing Then Return
            Dim focused = FocusedRowHandle
            If TypeOf _grid.DataSource Is IBindingList OrElse TypeOf _grid.DataSource Is IListSource Then
                Dim cm = TryCast(g.BindingContext?(g.DataSource, g.DataMember), CurrencyManager)
                cm?.Refresh()
            Else
                Bind()
            End If
            g.Invalidate()
            If focused >= 0 Then FocusedRowHandle = Math.Min(focused, g.Rows.Count - 1)
        End Sub

        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim info As New GridHitInfo
            Dim g = Dgv
            If g Is Nothing Then Return info
            Dim p = g.PointToClient(_grid.PointToScreen(pt))
            Dim hit = g.HitTest(p.X, p.Y)
            If hit.RowIndex >= 0 AndAlso (hit.Type = DataGridViewHitTestType.Cell OrElse hit.Type = DataGridViewHitTestType.RowHeader) Then
                info.InRow = True
                info.RowHandle = hit.RowIndex
                If hit.ColumnIndex >= 0 Then info.Column = ColumnOf(g.Columns(hit.ColumnIndex))
            End If
            Return info
        End Function

        Public Sub ShowFindPanel()
            If _grid Is Nothing Then Return
            _grid.FindPanel.Visible = True
            _grid.FindBox.Focus()
        End Sub

        ''' <summary>
        ''' A print preview of the shown columns and rows. The pages (Letter at 100 dpi) are drawn
        ''' on bitmaps: Mono's print preview needs an installed printer, which a machine may lack.
        ''' </summary>
        Public Sub ShowPrintPreview()
            Dim g = Dgv
            If g Is Nothing Then Return
            ' Only text and check-box columns are printed, so image columns are left out. A
            ' check-box cell prints as the text of its formatted value (e.g. "True"). The pages
            ' are drawn here on bitmaps, not by the DevExpress printing library.
            Dim cols = g.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible AndAlso (TypeOf c Is DataGridViewTextBoxColumn OrElse TypeOf c Is DataGridViewCheckBoxColumn)).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim total = Math.Max(1, cols.Sum(Function(c) c.Width))
            Dim rowIndex = 0
            Dim pages As New List(Of Bitmap)
            Using font As New Font("Arial", 8), bold As New Font("Arial", 8, FontStyle.Bold)
                Do
                    Dim page As New Bitmap(850, 1100)
                    pages.Add(page)
                    Using gr = Graphics.FromImage(page)
                        gr.Clear(Color.White)
                        Dim m As New Rectangle(60, 60, 730, 980)
                        Dim y = m.Top
                        Dim drawRow = Sub(texts As IList(Of String), f As Font)
                                          Dim x = m.Left
                                          For i = 0 To cols.Count - 1
                                              Dim w = CInt(m.Width * cols(i).Width / total)
                                              gr.DrawString(texts(i), f, Brushes.Black, New RectangleF(x, y, w - 4, f.Height + 2))
                                              x += w
                                          Next
                                          y += f.Height + 4
                                      End Sub
                        drawRow(cols.Select(Function(c) c.HeaderText).ToList(), bold)
                        While rowIndex < g.Rows.Count AndAlso y + font.Height < m.Bottom
                            Dim r = g.Rows(rowIndex)
                            drawRow(cols.Select(Function(c) Convert.ToString(r.Cells(c.Index).FormattedValue)).ToList(), font)
                            rowIndex += 1
                        End While
                    End Using
                Loop While rowIndex < g.Rows.Count
            End Using
            Using dlg As New Form With {.Text = "Vista previa: " & If(ViewCaption <> "", ViewCaption, Name), .Width = 900, .Height = 700,
                                        .StartPosition = FormStartPosition.CenterParent}
                Dim sheets As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown,
                                                        .WrapContents = False, .BackColor = Color.Gray}
                For Each p In pages
                    sheets.Controls.Add(New PictureBox With {.Image = p, .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
                Next
                dlg.Controls.Add(sheets)
                dlg.ShowDialog(g.FindForm())
            End Using
            pages.ForEach(Sub(p) p.Dispose())
        End Sub
    End Class
End Namespace
