' Stands in for the DevExpress control suite (DevExpress.XtraTab): a tab control whose pages can be
' hidden (PageVisible) or disabled (PageEnabled); the page headers are a ToolStrip.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits Panel
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Friend Owner As XtraTabControl

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value : Owner?.Rebuild()
            End Set
        End Property

        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Owner?.Rebuild()
            End Set
        End Property

        Public Property PageEnabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Enabled = value : Owner?.Rebuild()
            End Set
        End Property
    End Class

    Public Class XtraTabPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of XtraTabPage)
        Private ReadOnly _owner As XtraTabControl
        Friend Sub New(owner As XtraTabControl)
            _owner = owner
        End Sub
        Public Sub AddRange(pages As XtraTabPage())
            For Each p In pages : Add(p) : Next
        End Sub
        ''' <summary>
        ''' Only insertion is handled here. A removed page stays among Body's controls and keeps its
        ''' Owner, unlike the DevExpress control, which takes the page off.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.Body.Controls.Add(item)
            _owner.Rebuild()
        End Sub
    End Class

    Public Class XtraTabControl
        Inherits UserControl
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _headers As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
        Friend ReadOnly Body As New Panel With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.FixedSingle}
        Private _selected As XtraTabPage
        Public ReadOnly Property TabPages As XtraTabPageCollection

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
            Controls.Add(Body)
            Controls.Add(_headers)
        End Sub

        Public Property SelectedTabPage As XtraTabPage
            Get
                If _selected Is Nothing OrElse Not _selected.PageVisible Then Return TabPages.FirstOrDefault(Function(p) p.PageVisible)
                Return _selected
            End Get
            Set(value As XtraTabPage)
                ' Setting this raises no SelectedPageChanging or SelectedPageChanged event, unlike
                ' the DevExpress control.
                _selected = value : Rebuild()
            End Set
        End Property

        Friend Sub Rebuild()
            _headers.Items.Clear()
            Dim sel = SelectedTabPage
            For Each p In TabPages
                p.Visible = p Is sel
                If Not p.PageVisible Then Continue For
                Dim page = p
                Dim b As New ToolStripButton(p.Text) With {.Checked = p Is sel, .Enabled = p.PageEnabled}
                AddHandler b.Click, Sub() SelectedTabPage = page
                _headers.Items.Add(b)
            Next
        End Sub
    End Class
End Namespace
