' Stands in for the DevExpress control suite (DevExpress.XtraTreeList): a tree of checkable nodes on
' a Windows Forms TreeView. A user's check goes through BeforeCheckNode, which may change or refuse
' the new state; CustomDrawNodeCheckBox is asked for each node after a change and may gray it out.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListColumn
        Inherits Component
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNodes
        Inherits System.Collections.ObjectModel.Collection(Of TreeListNode)
    End Class

    Public Class TreeListNode
        Friend ReadOnly Node As TreeNode
        Friend ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Columns As List(Of TreeListColumn)
        Private _state As CheckState

        Friend Sub New(id As Integer, parent As TreeListNode, text As String)
            Me.Id = id
            ParentNode = parent
            Node = New TreeNode(text) With {.Tag = Me}
        End Sub

        Public ReadOnly Property Id As Integer
        Public ReadOnly Property ParentNode As TreeListNode
        Public ReadOnly Property Nodes As New TreeListNodes
        Public Property Tag As Object

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return Nodes.Count > 0
            End Get
        End Property

        Public Property CheckState As CheckState
            Get
                Return _state
            End Get
            Set(value As CheckState)
                _state = value
                ' TreeView has no third state, so an Indeterminate node keeps an unticked box
                ' here, whereas DevExpress draws it as a partly checked box.
                If Node.Checked <> (value = CheckState.Checked) Then Node.Checked = (value = CheckState.Checked)
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _state = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        ''' <summary>Checks this node and all below it.</summary>
        Public Sub CheckAll()
            Checked = True
            For Each n In Nodes : n.CheckAll() : Next
        End Sub

        Public Sub UncheckAll()
            Checked = False
            For Each n In Nodes : n.UncheckAll() : Next
        End Sub

        ''' <summary>The first column's value is the node's text.</summary>
        Public Sub SetValue(column As Object, value As Object)
            Dim key = KeyOf(column)
            Values(key) = value
            If key = KeyOf(0) Then Node.Text = Convert.ToString(value)
        End Sub

        Public Function GetValue(column As Object) As Object
            Dim v As Object = Nothing
            Values.TryGetValue(KeyOf(column), v)
            Return v
        End Function

        ''' <summary>A column is named by itself, its field name or its index.</summary>
        Private Function KeyOf(column As Object) As String
            If TypeOf column Is TreeListColumn Then Return DirectCast(column, TreeListColumn).FieldName
            If TypeOf column Is Integer AndAlso Columns IsNot Nothing AndAlso CInt(column) >= 0 AndAlso CInt(column) < Columns.Count Then Return Columns(CInt(column)).FieldName
            Return Convert.ToString(column)
        End Function

        Public Sub Expand()
            Node.Expand()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTreeList
    Public Enum NodeCheckBoxStyle
        [Default] = 0
        Check = 1
        Radio = 2
    End Enum

    Public Enum DefaultNodeCheckBoxStyle
        [Default] = 0
        Check = 1
        Radio = 2
    End Enum

    Public Class TreeListOptionsBehavior
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class TreeListOptionsView
        Public Property CheckBoxStyle As DefaultNodeCheckBoxStyle
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class CheckNodeEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode, prevState As CheckState, state As CheckState)
            Me.Node = node : Me.PrevState = prevState : Me.State = state
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property PrevState As CheckState
        Public Property State As CheckState
        Public Property CanCheck As Boolean = True
    End Class

    Public Delegate Sub CheckNodeEventHandler(sender As Object, e As CheckNodeEventArgs)

    Public Class CustomDrawNodeCheckBoxEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property ObjectArgs As New ObjectInfoArgs
    End Class

    Public Delegate Sub CustomDrawNodeCheckBoxEventHandler(sender As Object, e As CustomDrawNodeCheckBoxEventArgs)

    Public Class BeforeExpandEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public Property CanExpand As Boolean = True
    End Class

    Public Delegate Sub BeforeExpandEventHandler(sender As Object, e As BeforeExpandEventArgs)

    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize

        Public Event BeforeCheckNode As CheckNodeEventHandler
        Public Event CustomDrawNodeCheckBox As CustomDrawNodeCheckBoxEventHandler
        Public Shadows Event BeforeExpand As BeforeExpandEventHandler
        Private ReadOnly _all As New List(Of TreeListNode)
        Private ReadOnly _options As New TreeListOptionsView

        Public Shadows ReadOnly Property Nodes As New TreeListNodes
        ''' <summary>
        ''' The columns here only map node values to field names. The tree shows just the first
        ''' column's value as node text, while the DevExpress tree list displays each visible
        ''' column.
        ''' </summary>
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior

        Public Sub New()
            HideSelection = False
        End Sub

        Public ReadOnly Property OptionsView As TreeListOptionsView
            Get
                ' Reading OptionsView turns on check boxes for the whole tree whatever
                ' CheckBoxStyle holds, and Radio style is never drawn. In DevExpress, check boxes
                ' follow the view options.
                CheckBoxes = True
                Return _options
            End Get
        End Property

        Public Sub BeginUnboundLoad()
            BeginUpdate()
        End Sub

        Public Sub EndUnboundLoad()
            EndUpdate()
            RefreshNodeStates()
        End Sub

        Public Function AppendNode(nodeData As Object, parentNodeId As Integer, tag As Object) As TreeListNode
            Return AppendNode(nodeData, parentNodeId, -1, -1, -1, CheckState.Unchecked, NodeCheckBoxStyle.Default, tag)
        End Function

        ''' <summary>Adds a node under the node with the given id (-1: at the top). Node data is an
        ''' array of column values or a single value.</summary>
        Public Function AppendNode(nodeData As Object, parentNodeId As Integer, imageIndex As Integer, selectImageIndex As Integer,
                                   stateImageIndex As Integer, checkState As CheckState, checkBoxStyle As NodeCheckBoxStyle, tag As Object) As TreeListNode
            ' imageIndex, selectImageIndex, stateImageIndex and checkBoxStyle are ignored in this
            ' stub, whereas DevExpress uses them for node images and the node's check box kind.
            Dim values = If(TryCast(nodeData, Object()), If(nodeData Is Nothing, New Object() {}, New Object() {nodeData}))
            Dim parent = If(parentNodeId >= 0 AndAlso parentNodeId < _all.Count, _all(parentNodeId), Nothing)
            Dim n As New TreeListNode(_all.Count, parent, If(values.Length > 0, Convert.ToString(values(0)), "")) With {.Columns = Columns}
            For i = 0 To values.Length - 1
                n.Values(If(i < Columns.Count, Columns(i).FieldName, i.ToString())) = values(i)
            Next
            n.Tag = tag
            _all.Add(n)
            If parent Is Nothing Then
                Nodes.Add(n) : MyBase.Nodes.Add(n.Node)
            Else
                parent.Nodes.Add(n) : parent.Node.Nodes.Add(n.Node)
            End If
            n.CheckState = checkState
            Return n
        End Function

        Public Function FindNodeByFieldValue(fieldName As String, value As Object) As TreeListNode
            Return _all.FirstOrDefault(Function(n) Equals(Convert.ToString(n.GetValue(fieldName)), Convert.ToString(value)))
        End Function

        Public Function GetAllCheckedNodes() As List(Of TreeListNode)
            Return _all.Where(Function(n) n.Checked).ToList()
        End Function

        ''' <summary>The user's check goes through BeforeCheckNode; a check made in code passes.</summary>
        Protected Overrides Sub OnBeforeCheck(e As TreeViewCancelEventArgs)
            MyBase.OnBeforeCheck(e)
            Dim n = TryCast(e.Node?.Tag, TreeListNode)
            If n Is Nothing OrElse e.Action = TreeViewAction.Unknown Then Return
            e.Cancel = True
            Dim args As New CheckNodeEventArgs(n, n.CheckState, If(n.Checked, CheckState.Unchecked, CheckState.Checked))
            RaiseEvent BeforeCheckNode(Me, args)
            If args.CanCheck Then n.CheckState = args.State
            RefreshNodeStates()
        End Sub

        Protected Overrides Sub OnAfterCheck(e As TreeViewEventArgs)
            MyBase.OnAfterCheck(e)
            Dim n = TryCast(e.Node?.Tag, TreeListNode)
            If n IsNot Nothing AndAlso n.Checked <> e.Node.Checked Then n.Checked = e.Node.Checked
        End Sub

        Protected Overrides Sub OnBeforeExpand(e As TreeViewCancelEventArgs)
            MyBase.OnBeforeExpand(e)
            Dim n = TryCast(e.Node?.Tag, TreeListNode)
            If n Is Nothing Then Return
            Dim args As New BeforeExpandEventArgs(n)
            RaiseEvent BeforeExpand(Me, args)
            If Not args.CanExpand Then e.Cancel = True
        End Sub

        ''' <summary>Asks CustomDrawNodeCheckBox about each node; a disabled one is grayed.</summary>
        Private Sub RefreshNodeStates()
            For Each n In _all
                Dim args As New CustomDrawNodeCheckBoxEventArgs(n)
                RaiseEvent CustomDrawNodeCheckBox(Me, args)
                n.Node.ForeColor = If(args.ObjectArgs.State = ObjectState.Disabled, SystemColors.GrayText, SystemColors.WindowText)
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshNodeStates()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
