' Stands in for the DevExpress control suite (DevExpress.XtraLayout): the layout control and its
' items. The designer's item rectangles give the arrangement; the layout scales them to the
' width at hand, drops hidden items (LayoutVisibility.Never, unselected tabs) and closes the
' vertical space they leave, draws captions, group frames and tab headers, and places each
' item's control beside its caption.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always = 0
        Never = 1
        OnlyInCustomization = 2
        OnlyInRuntime = 3
    End Enum

    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default] = 0
        SupportHorzAlignment = 1
        Custom = 2
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions = 0
        AutoSize = 1
        CustomSize = 2
        UseGroupOptions = 3
    End Enum

    Public Enum ItemDragDropMode
        [Default] = 0
        [True] = 1
        [False] = 2
        UseParentOptions = 3
    End Enum

    Public Class OptionsCustomization
        Public Property AllowDrag As ItemDragDropMode
        Public Property AllowDrop As ItemDragDropMode
    End Class

    Public Class OptionsItemText
        Public Property TextToControlDistance As Integer = 5
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class

    Public Class LayoutOptionsView
        Public Property UseDefaultDragAndDropRendering As Boolean = True
    End Class

    ''' <summary>What every layout element shares: its designed rectangle, caption and visibility.
    ''' Changes ask the owning layout control to arrange again.</summary>
    Public Class BaseLayoutItem
        Inherits Component
        Implements IBindableComponent, ISupportInitialize

        Private _text As String = ""
        Private _textVisible As Boolean = True
        Private _visibility As LayoutVisibility = LayoutVisibility.Always
        Private _enabled As Boolean = True
        Private _bindings As ControlBindingsCollection
        Private _context As BindingContext
        Public Event EnabledChanged As EventHandler
        Friend Owner As LayoutControl

        Public Sub New()
            AddHandler AppearanceItemCaption.Changed, Sub() Changed()
        End Sub

        Public Property Name As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        ''' <summary>
        ''' MinSize is never read in this stub, so no item is kept from shrinking below it;
        ''' DevExpress keeps an item at or above MinSize when its SizeConstraintsType is Custom.
        ''' </summary>
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextSize As Size
        Public Property TextLocation As Locations
        ''' <summary>
        ''' TextAlignMode is never read here: a side caption's width is the larger of TextSize.Width
        ''' and the measured text, capped at half the item. In DevExpress this setting decides
        ''' whether captions size to their own text, use a fixed TextSize, or line up with the
        ''' others in the group.
        ''' </summary>
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextToControlDistance As Integer = 5
        Public Property AllowHotTrack As Boolean
        Public Property Padding As Utils.Padding?
        ''' <summary>
        ''' Spacing and a leaf item's Padding are ignored in this stub, which insets every leaf by a
        ''' fixed 2 pixels. DevExpress adds Spacing outside the item and Padding inside it.
        ''' </summary>
        Public Property Spacing As Utils.Padding?
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "") : Changed()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return _textVisible
            End Get
            Set(value As Boolean)
                _textVisible = value : Changed()
            End Set
        End Property

        Public Property Visibility As LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As LayoutVisibility)
                _visibility = value : Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                If _enabled = value Then Return
                _enabled = value : Changed()
                RaiseEvent EnabledChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend ReadOnly Property Shown As Boolean
            Get
                Return _visibility = LayoutVisibility.Always OrElse _visibility = LayoutVisibility.OnlyInRuntime
            End Get
        End Property

        Protected Sub Changed()
            Owner?.RequestLayout()
        End Sub

        Public ReadOnly Property DataBindings As ControlBindingsCollection Implements IBindableComponent.DataBindings
            Get
                If _bindings Is Nothing Then _bindings = New ControlBindingsCollection(Me)
                Return _bindings
            End Get
        End Property

        Public Property BindingContext As BindingContext Implements IBindableComponent.BindingContext
            Get
                If _context Is Nothing Then _context = New BindingContext
                Return _context
            End Get
            Set(value As BindingContext)
                _context = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub
    End Class

    ''' <summary>A caption with one control.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private _control As Control
        ''' <summary>
        ''' ControlAlignment is stored but ignored, so the control always fills the space beside or
        ''' under its caption. DevExpress uses it to align a smaller control within its item when
        ''' SizeConstraintsType is SupportHorzAlignment.
        ''' </summary>
        Public Property ControlAlignment As ContentAlignment
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value : Changed()
            End Set
        End Property
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class

    ''' <summary>
    ''' In this stub a splitter is only an empty leaf, sized by its designed height, with nothing
    ''' drawn and no dragging. In DevExpress the user drags a SplitterItem to resize the items on
    ''' either side.
    ''' </summary>
    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items : Add(i) : Next
        End Sub
    End Class

    ''' <summary>A group of items, with or without a captioned frame.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Private _bordersVisible As Boolean = True
        Public ReadOnly Property Items As New LayoutItemCollection
        Public ReadOnly Property OptionsCustomization As New OptionsCustomization
        Public ReadOnly Property OptionsItemText As New OptionsItemText
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        ''' <summary>
        ''' Stored but never drawn: this stub shows no expand button and never collapses a group.
        ''' DevExpress shows a button in the group caption that collapses and expands the group.
        ''' </summary>
        Public Property ExpandButtonVisible As Boolean
        Public Property AllowCustomizeChildren As Boolean = True
        Public Property GroupBordersVisible As Boolean
            Get
                Return _bordersVisible
            End Get
            Set(value As Boolean)
                _bordersVisible = value : Changed()
            End Set
        End Property
    End Class

    ''' <summary>Groups shown as tabs; only the selected page's items are shown.</summary>
    Public Class TabbedControlGroup
        Inherits BaseLayoutItem
        Private _selected As LayoutControlGroup
        Private _showHeader As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property TabPages As New LayoutItemCollection
        Friend Parent As LayoutControlGroup

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                If _selected Is Nothing OrElse Not TabPages.Contains(_selected) Then
                    Return TabPages.OfType(Of LayoutControlGroup)().FirstOrDefault(Function(p) p.Shown)
                End If
                Return _selected
            End Get
            Set(value As LayoutControlGroup)
                _selected = value : Changed()
            End Set
        End Property

        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return _showHeader
            End Get
            Set(value As DefaultBoolean)
                _showHeader = value : Changed()
            End Set
        End Property

        ''' <summary>Dissolves the tabs: each page takes this group's place in the parent group.</summary>
        Public Sub Ungroup()
            If Parent Is Nothing Then Return
            Dim i = Parent.Items.IndexOf(Me)
            If i < 0 Then Return
            Parent.Items.RemoveAt(i)
            For Each p In TabPages.ToList()
                p.Location = Location
                p.Size = Size
                Parent.Items.Insert(i, p) : i += 1
            Next
            Changed()
        End Sub
    End Class

    ''' <summary>The control that hosts the items' controls and draws their captions.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private Const TabHeaderHeight As Integer = 22
        Private _root As LayoutControlGroup
        Private _updating As Integer
        Private _inLayout As Boolean
        Private ReadOnly _captions As New List(Of Tuple(Of BaseLayoutItem, Rectangle, Boolean))
        Private ReadOnly _frames As New List(Of Tuple(Of LayoutControlGroup, Rectangle, Boolean))
        Private ReadOnly _tabs As New List(Of Tuple(Of TabbedControlGroup, LayoutControlGroup, Rectangle))
        Private ReadOnly _disabledByLayout As New HashSet(Of Control)

        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property OptionsView As New LayoutOptionsView
        ''' <summary>
        ''' Only stored here, with no runtime customization mode. DevExpress lets the user open
        ''' layout customization from a context menu when this is True, and that is also the only
        ''' time OnlyInCustomization items appear there.
        ''' </summary>
        Public Property AllowCustomization As Boolean = True

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value : RequestLayout()
            End Set
        End Property

        Public Sub BeginUpdate()
            _updating += 1
        End Sub

        Public Sub EndUpdate()
            _updating = Math.Max(0, _updating - 1)
            RequestLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Friend Sub RequestLayout()
            If _updating = 0 AndAlso Not _inLayout Then PerformLayout()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            RequestLayout()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If _updating = 0 AndAlso Not _inLayout Then Arrange()
        End Sub

        ''' <summary>Places every item of Root and records the captions, frames and tabs to draw.</summary>
        Private Sub Arrange()
            If _root Is Nothing OrElse ClientSize.Width <= 0 Then Return
            _inLayout = True
            SuspendLayout()
            Try
                _captions.Clear() : _frames.Clear() : _tabs.Clear()
                Dim placed As New HashSet(Of Control)
                ' Hidden items too, so that showing one later arranges the layout again.
                For Each it In AllItems(_root) : it.Owner = Me : Next
                Dim width = ClientSize.Width - If(VerticalScroll.Visible, 0, SystemInformation.VerticalScrollBarWidth)
                Dim area As New Rectangle(0, 0, Math.Max(width, 50), 0)
                ' The tallest grid, tree or tab control takes the height left below the layout.
                _stretch = Nothing : _bonus = 0
                Dim natural = Place(_root, area, False, True, placed, True)
                ' Spare height goes only to the tallest shown grid, tree view or tab control item,
                ' chosen by control type. DevExpress does not choose by control type: it resizes
                ' items to fill the control according to their size constraints.
                Dim grower = AllItems(_root).OfType(Of LayoutControlItem)().Where(Function(i) i.Control IsNot Nothing AndAlso
                    (TypeOf i.Control Is XtraGrid.GridControl OrElse TypeOf i.Control Is TreeView OrElse TypeOf i.Control Is XtraTab.XtraTabControl) AndAlso
                    IsShown(i)).OrderByDescending(Function(i) i.Size.Height).FirstOrDefault()
                If grower IsNot Nothing AndAlso natural < ClientSize.Height Then _stretch = grower : _bonus = ClientSize.Height - natural
                Dim h = Place(_root, area, True, True, placed, True)
                For Each it In AllItems(_root).OfType(Of LayoutControlItem)()
                    If it.Control IsNot Nothing AndAlso Not placed.Contains(it.Control) AndAlso Controls.Contains(it.Control) Then it.Control.Visible = False
                Next
                AutoScrollMinSize = New Size(0, h)
            Finally
                ResumeLayout(False)
                _inLayout = False
            End Try
            Invalidate()
        End Sub

        Private _stretch As BaseLayoutItem
        Private _bonus As Integer

        ''' <summary>True when the item and every group above it are shown (selected tab pages only).</summary>
        Private Function IsShown(item As BaseLayoutItem) As Boolean
            Return IsShownUnder(_root, item)
        End Function

        Private Function IsShownUnder(g As BaseLayoutItem, item As BaseLayoutItem) As Boolean
            If g Is item Then Return g.Shown
            If Not g.Shown Then Return False
            Dim t = TryCast(g, TabbedControlGroup)
            If t IsNot Nothing Then Return t.SelectedTabPage IsNot Nothing AndAlso IsShownUnder(t.SelectedTabPage, item)
            Dim grp = TryCast(g, LayoutControlGroup)
            Return grp IsNot Nothing AndAlso grp.Items.Any(Function(c) IsShownUnder(c, item))
        End Function

        Private Iterator Function AllItems(g As BaseLayoutItem) As IEnumerable(Of BaseLayoutItem)
            Yield g
            Dim children As IEnumerable(Of BaseLayoutItem) = If(TryCast(g, LayoutControlGroup)?.Items, TryCast(g, TabbedControlGroup)?.TabPages)
            If children Is Nothing Then Return
            For Each c In children
                For Each x In AllItems(c) : Yield x : Next
            Next
        End Function

        Private Function Insets(g As LayoutControlGroup, isRoot As Boolean) As Windows.Forms.Padding
            Dim p = g.Padding
            If g.GroupBordersVisible AndAlso Not isRoot Then
                Dim extra = If(p.HasValue, p.Value, New Utils.Padding(4))
                Return New Windows.Forms.Padding(2 + extra.Left, If(g.TextVisible, 20, 4) + extra.Top, 2 + extra.Right, 2 + extra.Bottom)
            End If
            Dim d = If(p.HasValue, p.Value, New Utils.Padding(If(g Is _root, 10, If(isRoot, 4, 0))))
            Return New Windows.Forms.Padding(d.Left, d.Top, d.Right, d.Bottom)
        End Function

        ''' <summary>Arranges an item in the given rectangle (its height is found here) and returns the
        ''' height used. With place False it only measures.</summary>
        Private Function Place(item As BaseLayoutItem, r As Rectangle, doPlace As Boolean, enabled As Boolean,
                               placed As HashSet(Of Control), Optional isRoot As Boolean = False) As Integer
            item.Owner = Me
            enabled = enabled AndAlso item.Enabled
            Dim tabbed = TryCast(item, TabbedControlGroup)
            If tabbed IsNot Nothing Then
                Dim page = tabbed.SelectedTabPage
                Dim header = If(tabbed.ShowTabHeader = DefaultBoolean.False, 0, TabHeaderHeight)
                For Each p In tabbed.TabPages.OfType(Of LayoutControlGroup)()
                    p.Owner = Me
                Next
                Dim inner = If(page Is Nothing, 0, Place(page, New Rectangle(r.X + 2, r.Y + header + 2, r.Width - 4, 0), doPlace, enabled, placed, True))
                If doPlace AndAlso header > 0 Then
                    Dim x = r.X + 2
                    Using g = CreateGraphics()
                        For Each p In tabbed.TabPages.OfType(Of LayoutControlGroup)().Where(Function(t) t.Shown)
                            Dim w = TextRenderer.MeasureText(g, p.Text, Font).Width + 16
                            _tabs.Add(Tuple.Create(tabbed, p, New Rectangle(x, r.Y, w, header)))
                            x += w
                        Next
                    End Using
                    _frames.Add(Tuple.Create(CType(Nothing, LayoutControlGroup), New Rectangle(r.X, r.Y + header, r.Width - 1, inner + 3), enabled))
                End If
                Return header + inner + 4
            End If

            Dim group = TryCast(item, LayoutControlGroup)
            If group Is Nothing Then Return PlaceLeaf(item, r, doPlace, enabled, placed)

            For Each t In group.Items.OfType(Of TabbedControlGroup)()
                t.Parent = group
            Next
            ' A tab page (like Root) draws no frame of its own.
            Dim ins = Insets(group, isRoot)
            Dim content As New Rectangle(r.X + ins.Left, r.Y + ins.Top, Math.Max(1, r.Width - ins.Horizontal), 0)
            Dim shown = group.Items.Where(Function(i) i.Shown).ToList()
            Dim designW = Math.Max(1, If(group.Items.Count = 0, 1, group.Items.Max(Function(i) i.Location.X + i.Size.Width)))
            Dim sx = content.Width / designW
            ' Heights at this width, then the vertical spans that no shown item covers are closed up.
            Dim heights As New Dictionary(Of BaseLayoutItem, Integer)
            Dim covered As New List(Of Tuple(Of Integer, Integer))
            For Each i In shown
                Dim w = ScaledWidth(i, sx)
                Dim h = Place(i, New Rectangle(0, 0, w, 0), False, enabled, placed)
                heights(i) = h
                If Not TypeOf i Is EmptySpaceItem Then covered.Add(Tuple.Create(i.Location.Y, i.Location.Y + Math.Min(h, i.Size.Height)))
            Next
            Dim growth As New Dictionary(Of Integer, Integer)
            For Each i In shown
                Dim grow = heights(i) - i.Size.Height
                If grow <= 0 OrElse TypeOf i Is EmptySpaceItem Then Continue For
                Dim at = i.Location.Y + i.Size.Height
                growth(at) = Math.Max(grow, If(growth.ContainsKey(at), growth(at), 0))
            Next
            Dim mapY = Function(y As Integer) As Integer
                           Dim gap = -growth.Where(Function(kv) kv.Key <= y).Sum(Function(kv) kv.Value), cursor = 0
                           For Each c In covered.OrderBy(Function(t) t.Item1)
                               If c.Item1 >= y Then Exit For
                               If c.Item1 > cursor Then gap += c.Item1 - cursor
                               cursor = Math.Max(cursor, c.Item2)
                           Next
                           If y > cursor Then gap += y - cursor
                           Return y - gap
                       End Function
            Dim bottom = 0
            For Each i In shown
                Dim top = mapY(i.Location.Y)
                bottom = Math.Max(bottom, top + If(TypeOf i Is EmptySpaceItem, 0, heights(i)))
                If doPlace Then
                    Dim ir As New Rectangle(content.X + CInt(i.Location.X * sx), content.Y + top, ScaledWidth(i, sx), heights(i))
                    Place(i, ir, True, enabled, placed)
                End If
            Next
            Dim total = ins.Vertical + bottom
            If doPlace AndAlso group.GroupBordersVisible AndAlso Not isRoot Then
                _frames.Add(Tuple.Create(group, New Rectangle(r.X, r.Y, r.Width - 1, total - 1), enabled))
            End If
            Return total
        End Function

        Private Shared Function ScaledWidth(i As BaseLayoutItem, sx As Double) As Integer
            Dim w = CInt(i.Size.Width * sx)
            If i.SizeConstraintsType = SizeConstraintsType.Custom AndAlso i.MaxSize.Width > 0 Then w = Math.Min(w, Math.Max(i.MaxSize.Width, i.Size.Width))
            Return Math.Max(1, w)
        End Function

        Private Function PlaceLeaf(item As BaseLayoutItem, r As Rectangle, place As Boolean, enabled As Boolean, placed As HashSet(Of Control)) As Integer
            Dim h = item.Size.Height + If(item Is _stretch, _bonus, 0)
            If Not place Then Return h
            r.Height = h
            Dim inner = Rectangle.Inflate(r, -2, -2)
            Dim ci = TryCast(item, LayoutControlItem)
            If TypeOf item Is SimpleLabelItem Then
                _captions.Add(Tuple.Create(item, inner, enabled))
                Return h
            End If
            If TypeOf item Is SimpleSeparator Then
                _frames.Add(Tuple.Create(CType(Nothing, LayoutControlGroup), New Rectangle(inner.X, inner.Y + inner.Height \ 2, inner.Width, 0), enabled))
                Return h
            End If
            If ci Is Nothing OrElse ci.Control Is Nothing Then Return h
            Dim controlRect = inner
            If ci.TextVisible AndAlso ci.Text <> "" Then
                Dim capW = Math.Min(Math.Max(ci.TextSize.Width, TextRenderer.MeasureText(ci.Text, If(ci.AppearanceItemCaption.Font, Font)).Width), inner.Width \ 2)
                If ci.TextLocation = Locations.Top Then
                    Dim capH = Math.Max(ci.TextSize.Height, Font.Height)
                    _captions.Add(Tuple.Create(item, New Rectangle(inner.X, inner.Y, inner.Width, capH), enabled))
                    controlRect = New Rectangle(inner.X, inner.Y + capH + 2, inner.Width, Math.Max(1, inner.Height - capH - 2))
                Else
                    _captions.Add(Tuple.Create(item, New Rectangle(inner.X, inner.Y, capW, Math.Min(inner.Height, 20)), enabled))
                    Dim d = capW + Math.Max(2, ci.TextToControlDistance)
                    controlRect = New Rectangle(inner.X + d, inner.Y, Math.Max(1, inner.Width - d), inner.Height)
                End If
            End If
            Dim c = ci.Control
            If c.Parent IsNot Me Then Return h
            controlRect.Offset(AutoScrollPosition)
            c.Bounds = controlRect
            c.Visible = True
            placed.Add(c)
            If Not enabled Then
                If c.Enabled Then c.Enabled = False : _disabledByLayout.Add(c)
            ElseIf _disabledByLayout.Remove(c) Then
                c.Enabled = True
            End If
            Return h
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each f In _frames
                Dim r = f.Item2
                If r.Height = 0 Then
                    g.DrawLine(SystemPens.ControlDark, r.Left, r.Top, r.Right, r.Top)
                    Continue For
                End If
                g.DrawRectangle(SystemPens.ControlDark, r)
                If f.Item1 IsNot Nothing AndAlso f.Item1.TextVisible Then
                    Dim cap As New Rectangle(r.X + 1, r.Y + 1, r.Width - 1, 18)
                    g.FillRectangle(SystemBrushes.ControlLight, cap)
                    TextRenderer.DrawText(g, f.Item1.Text, New Font(Font, FontStyle.Bold), Rectangle.Inflate(cap, -4, 0),
                                          If(f.Item3, SystemColors.ControlText, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                End If
            Next
            For Each t In _tabs
                Dim sel = t.Item1.SelectedTabPage Is t.Item2
                g.FillRectangle(If(sel, SystemBrushes.Window, SystemBrushes.ControlLight), t.Item3)
                g.DrawRectangle(SystemPens.ControlDark, t.Item3)
                TextRenderer.DrawText(g, t.Item2.Text, If(sel, New Font(Font, FontStyle.Bold), Font), t.Item3, SystemColors.ControlText,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            For Each c In _captions
                Dim ap = c.Item1.AppearanceItemCaption
                Dim color = If(Not c.Item3, SystemColors.GrayText, If(ap.ForeColor.IsEmpty, ForeColor, ap.ForeColor))
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                    If(ap.TextOptions.HAlignment = HorzAlignment.Far, TextFormatFlags.Right, If(ap.TextOptions.HAlignment = HorzAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
                If ap.BackColor <> Color.Empty Then Using b As New SolidBrush(ap.BackColor) : g.FillRectangle(b, c.Item2) : End Using
                TextRenderer.DrawText(g, c.Item1.Text, If(ap.Font, Font), c.Item2, color, flags)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim p = e.Location
            p.Offset(-AutoScrollPosition.X, -AutoScrollPosition.Y)
            For Each t In _tabs
                If t.Item3.Contains(p) Then t.Item1.SelectedTabPage = t.Item2 : Return
            Next
        End Sub
    End Class
End Namespace
