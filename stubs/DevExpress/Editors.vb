' Stands in for the DevExpress control suite (DevExpress.XtraEditors): the editors, built directly on
' the Windows Forms controls (TextBox, CheckBox, ComboBox, DateTimePicker, Label, Button), so that
' Text, focus, Validating and data binding are the native ones.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' Windows Forms controls stand in for the DevExpress editors: each editor keeps a
    ''' repository-item Properties object whose Owner is the editor, and ApplyProperties copies its
    ''' settings onto the native control. EditValue maps onto the native Text, Checked, SelectedItem
    ''' or Value. Each editor raises EditValueChanged from the native change event: TextChanged,
    ''' CheckedChanged, SelectedIndexChanged or ValueChanged. ErrorText of the text and combo
    ''' editors goes through one shared ErrorProvider, created on first use.
    ''' </summary>
    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    ''' <summary>ErrorText of every editor is shown by one error provider.</summary>
    Friend Module EditorErrors
        Private _provider As ErrorProvider
        Friend Sub SetError(c As Control, text As String)
            If _provider Is Nothing Then _provider = New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
            _provider.SetError(c, If(text, ""))
        End Sub
    End Module

    ''' <summary>A one-line text editor.</summary>
    Public Class TextEdit
        Inherits TextBox

        Public Event EditValueChanged As EventHandler
        Private ReadOnly _properties As RepositoryItemTextEdit
        Private _errorText As String = ""

        Public Sub New()
            _properties = CreateProperties()
            _properties.Owner = Me
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>
        ''' EditValue always reads back as the text string, so a number set here comes back as its
        ''' string and Nothing comes back as "". DevExpress's TextEdit instead returns the object
        ''' that was set, including Nothing.
        ''' </summary>
        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value))
            End Set
        End Property

        Public Property ErrorText As String
            Get
                Return _errorText
            End Get
            Set(value As String)
                _errorText = If(value, "")
                EditorErrors.SetError(Me, _errorText)
            End Set
        End Property

        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public Property SuperTip As SuperToolTip

        ''' <summary>Runs the editor's Validating handlers now; False when one cancelled.</summary>
        Public Function DoValidate() As Boolean
            Dim e As New CancelEventArgs
            OnValidating(e)
            If Not e.Cancel Then OnValidated(EventArgs.Empty)
            Return Not e.Cancel
        End Function

        ''' <summary>A validation that passed (on leaving the field or by DoValidate) drops the error
        ''' of an earlier failed one (only a shown one: under Mono each error set adds an icon window).</summary>
        Protected Overrides Sub OnValidated(e As EventArgs)
            If _errorText <> "" Then ErrorText = ""
            MyBase.OnValidated(e)
        End Sub

        ''' <summary>
        ''' Mask settings are not applied to typing here; SpinEdit and DateEdit only borrow EditMask
        ''' as a display format. In a DevExpress TextEdit, the mask restricts what can be entered.
        ''' </summary>
        Friend Overridable Sub ApplyProperties()
            MyBase.ReadOnly = _properties.ReadOnly
            MyBase.MaxLength = If(_properties.MaxLength > 0, _properties.MaxLength, 32767)
            If _properties.Appearance.Font IsNot Nothing Then Font = _properties.Appearance.Font
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            OnEditValueChanged(e)
        End Sub

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A text editor with buttons at its right edge that raise ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Public Event ButtonClick As ButtonPressedEventHandler

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If Properties.TextEditStyle = TextEditStyles.DisableTextEditor Then MyBase.ReadOnly = True
            For Each b In Controls.OfType(Of EditorButtonControl)().ToList()
                Controls.Remove(b) : b.Dispose()
            Next
            If Not ShowsButtons Then Return
            For Each eb In Properties.Buttons
                If Not eb.Visible Then Continue For
                Dim captured = eb
                Dim b As New EditorButtonControl With {.Width = 20, .Enabled = eb.Enabled AndAlso Not Properties.ReadOnly, .Text = eb.Glyph}
                AddHandler b.Click, Sub() PerformButtonClick(captured)
                Controls.Add(b)
            Next
            PlaceButtons()
        End Sub

        ''' <summary>The buttons stand at the right edge, over the full height of the box.</summary>
        Private Sub PlaceButtons()
            Dim x = ClientSize.Width
            For Each b In Controls.OfType(Of EditorButtonControl)()
                x -= b.Width
                b.SetBounds(x, 0, b.Width, ClientSize.Height)
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            PlaceButtons()
        End Sub

        Protected Overridable ReadOnly Property ShowsButtons As Boolean
            Get
                Return True
            End Get
        End Property

        Public Sub PerformButtonClick(button As EditorButton)
            OnButtonClick(New ButtonPressedEventArgs(button))
        End Sub

        Protected Overridable Sub OnButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            ' F4 and Ctrl+Enter press the first button, as a lookup key.
            If ShowsButtons AndAlso Properties.Buttons.Count > 0 AndAlso Not Properties.ReadOnly AndAlso
               (e.KeyCode = Keys.F4 OrElse (e.Control AndAlso e.KeyCode = Keys.Enter)) Then
                e.Handled = True
                PerformButtonClick(Properties.Buttons(0))
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>A button drawn inside a ButtonEdit.</summary>
    Friend Class EditorButtonControl
        Inherits Control
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            Cursor = Cursors.Default
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ControlPaint.DrawButton(e.Graphics, ClientRectangle, If(Enabled, ButtonState.Normal, ButtonState.Inactive))
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, SystemColors.ControlText, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>A numeric editor: Value parsed from the text; Up/Down and the wheel step it.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemSpinEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        ''' <summary>
        ''' No spin buttons are drawn, and the keys and the wheel step by exactly 1 with no minimum
        ''' or maximum. DevExpress's SpinEdit shows spin buttons and steps by Properties.Increment
        ''' within the MinValue and MaxValue set.
        ''' </summary>
        Protected Overrides ReadOnly Property ShowsButtons As Boolean
            Get
                Return False
            End Get
        End Property

        Public Sub New()
            TextAlign = HorizontalAlignment.Right
            Text = "0"
        End Sub

        Public Property Value As Decimal
            Get
                Dim d As Decimal
                Dim t = Text.Trim().Replace("$", "").Replace("%", "")
                If Decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                If Decimal.TryParse(t, NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d
                Return 0D
            End Get
            Set(value As Decimal)
                If Not Properties.IsFloatValue Then value = Decimal.Round(value)
                MyBase.Text = Shown(value)
            End Set
        End Property

        ''' <summary>Text set from code shows its number as Value does; while the user types in the
        ''' editor the text is kept as typed and shown formatted on leave.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim d As Decimal
                If Not Focused AndAlso value IsNot Nothing AndAlso Decimal.TryParse(value.Trim(), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then
                    Me.Value = d
                Else
                    MyBase.Text = value
                End If
            End Set
        End Property

        ''' <summary>The number as the designer's DisplayFormat, else its edit mask (e.g. "n2",
        ''' "N00"), shows it; with neither, plainly, without trailing zeros.</summary>
        Private Function Shown(value As Decimal) As String
            Dim f = Properties.DisplayFormat.CellFormat
            If f = "" Then f = Properties.Mask.EditMask
            If f <> "" Then
                Try
                    Return value.ToString(f, CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            Return value.ToString("0.############################", CultureInfo.CurrentCulture)
        End Function

        ''' <summary>A format set after the value (the designer's order) applies to the value shown.</summary>
        Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim d As Decimal
            If Not Focused AndAlso Decimal.TryParse(MyBase.Text.Trim(), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Value = d
        End Sub

        Public Overrides Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = If(value Is Nothing OrElse IsDBNull(value) OrElse Convert.ToString(value) = "", 0D, Convert.ToDecimal(value))
            End Set
        End Property

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If Not Properties.ReadOnly AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then
                Value += If(e.KeyCode = Keys.Up, 1D, -1D)
                e.Handled = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Focused AndAlso Not Properties.ReadOnly Then Value += Math.Sign(e.Delta)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If Text.Trim() <> "" Then Value = Value
        End Sub
    End Class

    ''' <summary>A check box; EditValue is its Checked state.</summary>
    Public Class CheckEdit
        Inherits CheckBox

        Public Event EditValueChanged As EventHandler
        Private ReadOnly _properties As New RepositoryItemCheckEdit
        Private _toolTip As String

        Public Sub New()
            _properties.Owner = Me
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Convert.ToBoolean(value)
            End Set
        End Property

        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
            End Set
        End Property

        Friend Sub ApplyProperties()
            If _properties.Caption IsNot Nothing Then Text = _properties.Caption
            AutoCheck = Not _properties.ReadOnly
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A drop-down list over Properties.Items.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Event EditValueChanged As EventHandler
        Private ReadOnly _properties As RepositoryItemComboBox
        Private _errorText As String = ""

        Public Sub New()
            _properties = New RepositoryItemComboBox
            _properties.Owner = Me
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return If(SelectedItem, CObj(Text))
            End Get
            Set(value As Object)
                Dim i = If(value Is Nothing, -1, Items.IndexOf(value))
                If i < 0 AndAlso value IsNot Nothing Then
                    For k = 0 To Items.Count - 1
                        If Convert.ToString(Items(k)) = Convert.ToString(value) Then i = k
                    Next
                End If
                If i >= 0 OrElse DropDownStyle = ComboBoxStyle.DropDownList Then SelectedIndex = i Else Text = Convert.ToString(value)
            End Set
        End Property

        Public Property ErrorText As String
            Get
                Return _errorText
            End Get
            Set(value As String)
                _errorText = If(value, "")
                EditorErrors.SetError(Me, _errorText)
            End Set
        End Property

        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public Property SuperTip As SuperToolTip

        Friend Sub ApplyProperties()
            DropDownStyle = If(_properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            Enabled = Enabled
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If DropDownStyle <> ComboBoxStyle.DropDownList AndAlso SelectedIndex < 0 Then RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A date editor that can also be empty (EditValue Nothing shows a blank box).</summary>
    Public Class DateEdit
        Inherits DateTimePicker

        Public Event EditValueChanged As EventHandler
        Private ReadOnly _properties As New RepositoryItemDateEdit
        Private _empty As Boolean

        Public Sub New()
            _properties.Owner = Me
            Format = DateTimePickerFormat.Short
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property MenuManager As Object
        Public Property StyleController As Object

        Public Property DateTime As DateTime
            Get
                Return If(_empty, Date.MinValue, Value)
            End Get
            Set(v As DateTime)
                EditValue = v
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return If(_empty, Nothing, CObj(Value))
            End Get
            Set(v As Object)
                If v Is Nothing OrElse IsDBNull(v) OrElse Not TypeOf v Is Date OrElse CDate(v) < MinDate OrElse CDate(v) > MaxDate Then
                    _empty = True
                    ApplyProperties()
                    RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                Else
                    Dim was = _empty
                    _empty = False
                    ApplyProperties()
                    Value = CDate(v)
                    If was Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Friend Sub ApplyProperties()
            ' A one-letter standard format such as "D" fails the length test below and shows as a
            ' short date. DevExpress's DateEdit formats it as .NET does, so "D" gives a long date
            ' there.
            Dim f = If(_properties.Mask.EditMask <> "", _properties.Mask.EditMask, _properties.DisplayFormat.CellFormat)
            If _empty Then
                Format = DateTimePickerFormat.Custom : CustomFormat = " "
            ElseIf f <> "" AndAlso f.Length > 1 Then
                Format = DateTimePickerFormat.Custom : CustomFormat = f
            Else
                Format = DateTimePickerFormat.Short
            End If
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If _empty Then _empty = False : ApplyProperties()
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        ''' <summary>
        ''' AutoSizeMode is only stored, and the label sizes by the inherited Label.AutoSize.
        ''' DevExpress's LabelControl sizes itself by this mode.
        ''' </summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
        Public Property StyleController As Object
    End Class

    ''' <summary>A push button; ImageOptions.Image shows before the text.</summary>
    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Object
        Public Property SuperTip As SuperToolTip

        Public Sub New()
            AddHandler ImageOptions.Changed, Sub()
                                                 Image = ImageOptions.Image
                                                 ImageAlign = ContentAlignment.MiddleLeft
                                                 TextImageRelation = TextImageRelation.ImageBeforeText
                                             End Sub
            AddHandler Appearance.Changed, Sub() If Appearance.Font IsNot Nothing Then Font = Appearance.Font
        End Sub
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    ''' <summary>A plain panel that takes part in designer initialisation.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph = 0
        Ellipsis = 1
        Combo = 2
        Clear = 3
    End Enum

    Public Enum CheckBoxStyle
        [Default] = 0
        Native = 1
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default] = 0
        Buffered = 1
    End Enum

    Public Enum ProgressViewStyle
        Solid = 0
        Broken = 1
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Tag As Object

        Friend ReadOnly Property Glyph As String
            Get
                If Caption <> "" Then Return Caption
                Select Case Kind
                    Case ButtonPredefines.Combo : Return ChrW(&H25BC)
                    Case ButtonPredefines.Clear : Return "X"
                    Case Else : Return "..."
                End Select
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Friend Event Changed As EventHandler
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons : Add(b) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None = 0
        Simple = 1
        Regular = 2
        RegEx = 3
        Numeric = 4
        DateTime = 5
    End Enum

    Public Class MaskProperties
        Public Property MaskType As MaskType = MaskType.None
        Public Property EditMask As String = ""
        Public Property ShowPlaceHolders As Boolean = True
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace
