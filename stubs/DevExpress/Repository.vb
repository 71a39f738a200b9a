' Stands in for the DevExpress control suite (DevExpress.XtraEditors.Repository): the editor settings
' objects behind each editor's Properties and the grid's in-cell editors. Changes are pushed to
' the editor that owns them.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean
        Private _init As Integer
        Friend Property Owner As Control

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnChanged()
            End Set
        End Property

        Public Sub New()
            AddHandler Appearance.Changed, Sub() OnChanged()
        End Sub

        ''' <summary>Pushes the settings to the owning editor.</summary>
        Protected Sub OnChanged()
            If _init > 0 OrElse Owner Is Nothing Then Return
            Select Case True
                Case TypeOf Owner Is TextEdit : DirectCast(Owner, TextEdit).ApplyProperties()
                Case TypeOf Owner Is CheckEdit : DirectCast(Owner, CheckEdit).ApplyProperties()
                Case TypeOf Owner Is ComboBoxEdit : DirectCast(Owner, ComboBoxEdit).ApplyProperties()
                Case TypeOf Owner Is DateEdit : DirectCast(Owner, DateEdit).ApplyProperties()
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Public ReadOnly Property Mask As New MaskProperties
        Public Property UseReadOnlyAppearance As Boolean = True
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Sub New()
            AddHandler Buttons.Changed, Sub() OnChanged()
        End Sub
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property IsFloatValue As Boolean = True
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        ''' <summary>
        ''' Items is a WinForms ComboBox.ObjectCollection here, not the DevExpress
        ''' ComboBoxItemCollection, and it holds the owner's list only when Owner is a WinForms
        ''' ComboBox; otherwise it is a private list of its own.
        ''' </summary>
        Private ReadOnly _ownItems As New ComboBox.ObjectCollection(New ComboBox)
        ''' <summary>The owning combo box's own item list.</summary>
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Dim cb = TryCast(Owner, ComboBox)
                Return If(cb IsNot Nothing, cb.Items, _ownItems)
            End Get
        End Property
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public Property CalendarTimeEditing As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property DisplayValueChecked As String
        Public Property DisplayValueGrayed As String
        Public Property DisplayValueUnchecked As String
        Public Property ValueChecked As Object = True
        Public Property ValueGrayed As Object
        Public Property ValueUnchecked As Object = False
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : OnChanged()
            End Set
        End Property

        ''' <summary>How a value shows: ticked for ValueChecked, grayed for ValueGrayed, else unticked.
        ''' Values match as they are or by their text ("1" matches 1).</summary>
        Friend Function CheckStateOf(value As Object) As CheckState
            If SameValue(value, ValueChecked) Then Return CheckState.Checked
            If SameValue(value, ValueUnchecked) Then Return CheckState.Unchecked
            If ValueGrayed IsNot Nothing AndAlso SameValue(value, ValueGrayed) Then Return CheckState.Indeterminate
            Return CheckState.Unchecked
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If Equals(a, b) Then Return True
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return False
            Return String.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property ProgressViewStyle As ProgressViewStyle
        Public Property ShowTitle As Boolean
    End Class

    ''' <summary>
    ''' This class is empty in this stub, whereas the DevExpress class carries picture settings such
    ''' as SizeMode.
    ''' </summary>
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
    End Class
End Namespace
