' Stands in for the DevExpress control suite (DevExpress.XtraBars): bar items, the ribbon and the
' ribbon form. The ribbon is a Windows Forms ToolStrip: a row of page tabs and, below it, the
' selected page's items grouped by separators; clicking an item raises its ItemClick.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInCustomizing = 2
        OnlyInRuntime = 3
    End Enum

    Public Enum BarItemLinkAlignment
        [Default] = 0
        Left = 1
        Right = 2
        Far = 3
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemLink
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    ''' <summary>A command of the ribbon or status bar; a change shows on the next rebuild.</summary>
    Public Class BarItem
        Inherits Component

        Public Event ItemClick As ItemClickEventHandler
        Friend Event Changed As EventHandler
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always

        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Alignment As BarItemLinkAlignment
        Public Property EditWidth As Integer
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Friend ReadOnly Property Shown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Public Sub PerformClick()
            If _enabled Then OnItemClick(New ItemClickEventArgs(Me, New BarItemLink(Me)))
        End Sub

        Protected Overridable Sub OnItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

    Public Class BarItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)
        Public Sub AddRange(items As BarItem())
            For Each i In items : Add(i) : Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property ItemLinks As New RibbonItemLinks
    End Class

    Public Class RibbonItemLinks
        Inherits System.Collections.ObjectModel.Collection(Of BarItemLink)
        Friend Event Changed As EventHandler
        Public Overloads Function Add(item As BarItem) As BarItemLink
            Dim link As New BarItemLink(item)
            MyBase.Add(link)
            RaiseEvent Changed(Me, EventArgs.Empty)
            Return link
        End Function
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Groups As New RibbonPageGroupCollection
    End Class

    Public Class RibbonPageGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPageGroup)
        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups : Add(g) : Next
        End Sub
    End Class

    Public Class RibbonPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPage)
        Friend Event Changed As EventHandler
        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages : MyBase.Add(p) : Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RibbonToolbar
        ''' <summary>
        ''' This stub draws no quick access toolbar, so the value is stored and never read. In
        ''' DevExpress it shows or hides that toolbar's customize button.
        ''' </summary>
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    ''' <summary>The ribbon: page tabs above the items of the selected page.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabs As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
        Private ReadOnly _bar As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .ImageScalingSize = New Size(32, 32), .AutoSize = False}
        Private _selected As RibbonPage
        Private _init As Integer
        Private _dirty As Boolean = True

        Public ReadOnly Property Items As New BarItemCollection
        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property ApplicationButtonImageOptions As New ImageOptions
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property SearchEditItem As New BarButtonItem
        Public ReadOnly Property Toolbar As New RibbonToolbar
        Public Property MaxItemId As Integer
        Public Property LargeImages As Object

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(_bar)
            Controls.Add(_tabs)
            MyBase.Height = 92
            AddHandler Pages.Changed, AddressOf ItemChanged
        End Sub

        Public Property SelectedPage As RibbonPage
            Get
                Return If(_selected, Pages.FirstOrDefault())
            End Get
            Set(value As RibbonPage)
                _selected = value
                Rebuild()
            End Set
        End Property

        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            ' The height is held at 92 pixels whatever height is asked for. DevExpress's
            ' RibbonControl instead sets its own height from its content and ribbon style.
            MyBase.SetBoundsCore(x, y, width, 92, specified)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Private Sub ItemChanged(sender As Object, e As EventArgs)
            If _init = 0 AndAlso IsHandleCreated AndAlso Not _dirty Then
                _dirty = True
                BeginInvoke(New MethodInvoker(AddressOf Rebuild))
            End If
        End Sub

        ''' <summary>Builds the tabs and the selected page's buttons from Pages and their groups.</summary>
        Public Sub Rebuild()
            _dirty = False
            For Each it In Items.Concat(Pages.SelectMany(Function(p) p.Groups).SelectMany(Function(g) g.ItemLinks).Select(Function(l) l.Item))
                RemoveHandler it.Changed, AddressOf ItemChanged
                AddHandler it.Changed, AddressOf ItemChanged
            Next
            _tabs.Items.Clear()
            For Each p In Pages
                Dim page = p
                Dim tab As New ToolStripButton(p.Text) With {.Checked = p Is SelectedPage, .Font = New Font(_tabs.Font, FontStyle.Bold)}
                AddHandler tab.Click, Sub() SelectedPage = page
                _tabs.Items.Add(tab)
            Next
            ' The tab row is hidden when there is one page or none. By default, a DevExpress
            ' ribbon shows its page header even for a single page.
            _tabs.Visible = Pages.Count > 1
            _bar.Items.Clear()
            Dim current = SelectedPage
            If current Is Nothing Then Return
            For Each g In current.Groups
                Dim shown = g.ItemLinks.Where(Function(l) l.Item IsNot Nothing AndAlso l.Item.Shown).ToList()
                If shown.Count = 0 Then Continue For
                If _bar.Items.Count > 0 Then _bar.Items.Add(New ToolStripSeparator)
                For Each link In shown
                    Dim item = link.Item
                    Dim img = If(item.ImageOptions.LargeImage, item.ImageOptions.Image)
                    Dim b As New ToolStripButton(item.Caption, img) With {
                        .TextImageRelation = TextImageRelation.ImageAboveText, .Enabled = item.Enabled,
                        .DisplayStyle = If(img Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText),
                        .ToolTipText = If(item.SuperTip?.ToString(), g.Text), .AutoSize = True}
                    AddHandler b.Click, Sub() item.PerformClick()
                    _bar.Items.Add(b)
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            ' A form whose ribbon has no pages shows no ribbon band.
            If _init = 0 Then Visible = Pages.Count > 0
            If _init = 0 AndAlso IsHandleCreated Then Rebuild()
        End Sub
    End Class

    ''' <summary>The application menu of a ribbon; it holds no commands here.</summary>
    Public Class ApplicationMenu
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The status bar under a ribbon form: one label per linked item, showing its caption.</summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip
        Public ReadOnly Property ItemLinks As New RibbonItemLinks

        Public Sub New()
            Dock = DockStyle.Bottom
            SizingGrip = False
            AddHandler ItemLinks.Changed, Sub() Rebuild()
        End Sub

        Private Sub Rebuild()
            Items.Clear()
            For Each link In ItemLinks
                Dim item = link.Item
                ' The label gets the item's caption but not its visibility, which is applied only
                ' by ItemChanged. So an item hidden before this rebuild still shows until it next
                ' changes. DevExpress's status bar hides such items from the start.
                Dim label As New ToolStripStatusLabel(item.Caption) With {.Spring = item.Alignment <> BarItemLinkAlignment.Right, .TextAlign = ContentAlignment.MiddleLeft}
                RemoveHandler item.Changed, AddressOf ItemChanged
                AddHandler item.Changed, AddressOf ItemChanged
                Items.Add(label)
            Next
        End Sub

        Private Sub ItemChanged(sender As Object, e As EventArgs)
            Dim i = ItemLinks.Select(Function(l) l.Item).ToList().IndexOf(DirectCast(sender, BarItem))
            If i >= 0 AndAlso i < Items.Count Then
                Items(i).Text = DirectCast(sender, BarItem).Caption
                Items(i).Visible = DirectCast(sender, BarItem).Shown
            End If
        End Sub
    End Class

    Public Class FormIconOptions
        Private ReadOnly _form As Form
        Friend Sub New(form As Form)
            _form = form
        End Sub
        Public Property Icon As Icon
            Get
                Return _form.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then _form.Icon = value
            End Set
        End Property
    End Class

    ''' <summary>A form that carries a ribbon at its top.</summary>
    Public Class RibbonForm
        Inherits Form
        Public Sub New()
            IconOptions = New FormIconOptions(Me)
        End Sub
        Public ReadOnly Property IconOptions As FormIconOptions
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class
End Namespace
