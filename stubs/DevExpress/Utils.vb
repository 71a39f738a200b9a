' Stands in for the DevExpress control suite (DevExpress.Utils, LookAndFeel, Data): shared enums,
' appearance and tooltip holders, image collections. Styling values are only stored.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    Public Enum Locations
        [Default] = 0
        Top = 1
        Left = 2
        Bottom = 3
        Right = 4
    End Enum

    ''' <summary>A display format: FormatString applied through String.Format or ToString.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            Try
                If FormatString.Contains("{0") Then Return String.Format(FormatString, value)
                If TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(FormatString, Nothing)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(value)
        End Function

        ''' <summary>The same format as a .NET format string for a grid cell style.</summary>
        Friend ReadOnly Property CellFormat As String
            Get
                If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return ""
                Dim f = FormatString
                If f.StartsWith("{0:") AndAlso f.EndsWith("}") Then f = f.Substring(3, f.Length - 4)
                Return f
            End Get
        End Property
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceOptions
        Public Property UseTextOptions As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseImage As Boolean
    End Class

    ''' <summary>Colors and font of an element; the controls read what they can show.</summary>
    Public Class AppearanceObject
        Public Event Changed As EventHandler
        Private _font As Font, _fore As Color = Color.Empty, _back As Color = Color.Empty
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BackColor2 As Color
        Public Property Image As Image
        ''' <summary>
        ''' Setting Font, ForeColor or BackColor leaves the matching Options.UseFont, UseForeColor
        ''' or UseBackColor flag unchanged in this stub, whereas DevExpress turns that flag on when
        ''' the value is assigned.
        ''' </summary>
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class ImageOptions
        Public Event Changed As EventHandler
        Private _image As Image
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property LargeImage As Image
        Public Property LargeImageIndex As Integer = -1
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default
        Public Property ImageChecked As Image
        Public Property ImageGrayed As Image
        Public Property ImageUnchecked As Image
    End Class

    Public Class BaseToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    ''' <summary>A tooltip of several lines; ToString gives its text for a plain ToolTip.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Where(Function(i) Not TypeOf i Is ToolTipSeparatorItem).Select(Function(i) i.Text))
        End Function
    End Class

    ''' <summary>The images of an ImageCollection. A name given to an index that holds no image yet
    ''' (the designer art was not shipped) gets a blank image of ImageSize.</summary>
    Public Class ImageCollectionImages
        Private ReadOnly _owner As ImageCollection
        Private ReadOnly _images As New List(Of Image)
        Private ReadOnly _keys As New List(Of String)
        Friend Sub New(owner As ImageCollection)
            _owner = owner
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _images.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Image
            Get
                Return _images(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As Image
            Get
                Dim i = _keys.IndexOf(key)
                Return If(i < 0, Nothing, _images(i))
            End Get
        End Property
        Public Sub Add(image As Image)
            _images.Add(image) : _keys.Add("")
        End Sub
        Public Sub SetKeyName(index As Integer, name As String)
            While _images.Count <= index
                Add(New Bitmap(Math.Max(1, _owner.ImageSize.Width), Math.Max(1, _owner.ImageSize.Height)))
            End While
            _keys(index) = name
        End Sub
    End Class

    ''' <summary>Serialised image list data from a designer .resx.</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
    End Class

    ''' <summary>An indexed, keyed list of images.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        ''' <summary>
        ''' ImageStream is only stored in this stub, and Images is never filled from it, whereas
        ''' DevExpress loads the collection's images from this designer data; here Images holds only
        ''' what Add or SetKeyName puts in.
        ''' </summary>
        Public Property ImageStream As Object
        Public ReadOnly Property Images As New ImageCollectionImages(Me)
        Public Property ImageSize As New Size(16, 16)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ObjectState
        Normal = 0
        Hot = 1
        Pressed = 2
        Disabled = 4
        Selected = 8
    End Enum

    Public Class ObjectInfoArgs
        Public Property State As ObjectState = ObjectState.Normal
    End Class
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum
End Namespace
