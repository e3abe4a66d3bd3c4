' Stand-in for PureComponents.Navigator (a commercial Outlook-bar control that no registry serves): a list of
' group headers, the tree of the selected group's nodes and the group's panel, on plain Windows Forms.
' Written from the program's calls; the style objects are accepted and, but for the fonts, ignored.
Imports System.ComponentModel

Namespace PureComponents.Navigator

    Public Enum BorderStyle : [None] : [Single] : End Enum
    Public Enum ContextMenuSource : GroupsSelectedOnly : Navigator : Override : End Enum
    Public Enum FillStyle : Office2003Mixed : Solid : Vista : End Enum
    Public Enum GroupSize : Large : Largest : Small : End Enum
    Public Enum LineStyle : Dash : Dot : NavigatorLine : End Enum
    Public Enum NavigatorTheme : Classic : HighProfile : OfficeXP : End Enum
    Public Enum NodeStyleSource : Node : NodeStyle : Override : End Enum
    Public Enum SelectedFillStyle : Gradient : GradientHorizontal : Highlight : End Enum
    Public Enum UnderlineStyle : ButtonSingle : Dotted : [Double] : Edge : [None] : TransparentQuad : End Enum

    Public Class NavigatorStyle
        Public BorderColor As Color
        Public BorderStyle As BorderStyle
        Public DefaultGroupStyle As GroupStyle
        Public FillStyle As FillStyle
        Public GroupSize As GroupSize
        Public Parent As Object
        Public TrackNodeHover As Boolean
    End Class

    Public Class GroupStyle
        Public BackColor, BackFadeColor, ForeColor, HoverBackColor, HoverBackFadeColor, HoverForeColor As Color
        Public IconBackColor, IconBackFadeColor, IconHoverBackColor, IconHoverBackFadeColor As Color
        Public IconSelectedBackColor, IconSelectedBackFadeColor As Color
        Public SelectedBackColor, SelectedBackFadeColor, SelectedForeColor, UnderlineColor As Color
        Public Font As Font
        Public Parent As Object
        Public TreeStyle As TreeStyle
        Public UnderlineStyle As UnderlineStyle
    End Class

    Public Class TreeStyle
        Public AutoCollapse, HighlightSelectedPath, ShowLines, ShowPlusMinus, ShowSubitemsIndicator As Boolean
        Public BackColor, FlashColor, LineColor As Color
        Public LineStyle As LineStyle
        Public NodeSpace As Integer
        Public NodeStyle As NodeStyle
        Public Parent As Object
    End Class

    Public Class NodeStyle
        Public Font As Font
        Public ForeColor, HoverBackColor, SelectedBackColor, SelectedBackFadeColor, SelectedBorderColor As Color
        Public SelectedForeColor, UnderlineColor As Color
        Public SelectedFillStyle As SelectedFillStyle
        Public UnderlineStyle As UnderlineStyle
        Public Parent As Object
    End Class

    Public Class GroupPanel
        Inherits Panel
        Public BackFadeColor As Color
        Public FillStyle As FillStyle
    End Class

    ''' <summary>A node of a group's tree, shown by a TreeNode of the navigator's tree.</summary>
    Public Class Node
        Friend ReadOnly View As New TreeNode
        Private myUnderline As Boolean
        Public Key As String
        Public ReadOnly Nodes As New NodeCollection(Me, Nothing)
        Public NodeStyleSource As NodeStyleSource
        Public ReadOnly NodeStyle As New NodeStyle
        Friend ParentNode As Node
        Friend Owner As NodeCollection

        Public Sub New()
            View.Tag = Me
        End Sub

        Public Property Text() As String
            Get
                Return View.Text
            End Get
            Set(ByVal value As String)
                View.Text = value
            End Set
        End Property

        Public ReadOnly Property Parent() As Node
            Get
                Return ParentNode
            End Get
        End Property

        Public Property ImageIndex() As Integer
            Get
                Return View.ImageIndex
            End Get
            Set(ByVal value As Integer)
                View.ImageIndex = value
                View.SelectedImageIndex = value
            End Set
        End Property

        Public Property Underline() As Boolean
            Get
                Return myUnderline
            End Get
            Set(ByVal value As Boolean)
                myUnderline = value
                Dim f As Font = If(NodeStyle.Font, SystemFonts.DefaultFont)
                View.NodeFont = New Font(f, If(value, f.Style Or FontStyle.Underline, f.Style And Not FontStyle.Underline))
            End Set
        End Property

        Public WriteOnly Property Visible() As Boolean
            Set(ByVal value As Boolean)
                If value Then View.EnsureVisible()
            End Set
        End Property

        Public Function GetNodeCount() As Integer
            Return Nodes.Count
        End Function

        Public Sub Expand()
            View.Expand()
        End Sub

        Public Sub Collapse()
            View.Collapse()
        End Sub

        Public Sub [Select]()
            If View.TreeView IsNot Nothing Then View.TreeView.SelectedNode = View
        End Sub

        Public Sub Remove()
            If Owner IsNot Nothing Then Owner.Remove(Me)
        End Sub
    End Class

    ''' <summary>Walks a list of nodes or groups, as the program's loops over them expect.</summary>
    Public Class ListEnumerator(Of T)
        Private ReadOnly myItems As List(Of T)
        Private myIndex As Integer = -1

        Friend Sub New(ByVal items As List(Of T))
            myItems = items
        End Sub

        Public Function MoveNext() As Boolean
            myIndex += 1
            Return myIndex < myItems.Count
        End Function

        Public ReadOnly Property Current() As T
            Get
                Return myItems(myIndex)
            End Get
        End Property
    End Class

    Public Class NodeEnumerator
        Inherits ListEnumerator(Of Node)

        Friend Sub New(ByVal nodes As List(Of Node))
            MyBase.New(nodes)
        End Sub
    End Class

    ''' <summary>The nodes of a group (shown in the navigator's tree when the group is selected) or of a node.</summary>
    Public Class NodeCollection
        Private ReadOnly myNodes As New List(Of Node)
        Private ReadOnly myParent As Node
        Private ReadOnly myGroup As Group

        Friend Sub New(ByVal parent As Node, ByVal group As Group)
            myParent = parent
            myGroup = group
        End Sub

        Private ReadOnly Property Views() As TreeNodeCollection
            Get
                If myParent IsNot Nothing Then Return myParent.View.Nodes
                If myGroup.IsSelected Then Return myGroup.Navigator.Tree.Nodes
                Return Nothing
            End Get
        End Property

        Public Function Add(ByVal text As String) As Node
            Return Add(text, "")
        End Function

        Public Function Add(ByVal text As String, ByVal key As String) As Node
            Dim n As New Node With {.Text = text, .Key = key, .ParentNode = myParent, .Owner = Me}
            myNodes.Add(n)
            If Views IsNot Nothing Then Views.Add(n.View)
            Return n
        End Function

        Friend Sub Remove(ByVal n As Node)
            myNodes.Remove(n)
            n.View.Remove()
        End Sub

        Public Sub Clear()
            For Each n As Node In myNodes
                n.View.Remove()
            Next
            myNodes.Clear()
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Node
            Get
                Return myNodes(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return myNodes.Count
            End Get
        End Property

        Public Function GetEnumerator() As NodeEnumerator
            Return New NodeEnumerator(myNodes)
        End Function

        Friend Function Find(ByVal key As String) As Node
            For Each n As Node In myNodes
                If n.Key = key Then Return n
                Dim found As Node = n.Nodes.Find(key)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function
    End Class

    Public Class Group
        Inherits Component
        Private myText As String = ""
        Private myPanel As GroupPanel
        Friend ReadOnly Header As New Button With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        Public ReadOnly Nodes As NodeCollection
        Public Navigator As Navigator
        Public NodeImageList As ImageList
        Public Image As Image
        Public ImageIndex As Integer
        Public Tag As Object
        Public ContextMenu As ContextMenu
        Public ContextMenuSource As ContextMenuSource
        Public GroupStyle As GroupStyle
        Public Underline, UseDefaultStyle As Boolean

        Public Sub New()
            Nodes = New NodeCollection(Nothing, Me)
            Header.Tag = Me
        End Sub

        Public Property Text() As String
            Get
                Return myText
            End Get
            Set(ByVal value As String)
                myText = value
                Header.Text = value
            End Set
        End Property

        Public Property Panel() As GroupPanel
            Get
                Return myPanel
            End Get
            Set(ByVal value As GroupPanel)
                myPanel = value
                If IsSelected Then Navigator.ShowSelected()
            End Set
        End Property

        Public Sub RemovePanel()
            Panel = Nothing
        End Sub

        Public Property IsSelected() As Boolean
            Get
                Return Navigator IsNot Nothing AndAlso Navigator.SelectedGroup Is Me
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Navigator IsNot Nothing Then Navigator.SelectedGroup = Me
            End Set
        End Property

        Public Function GetGroupStyle() As GroupStyle
            If GroupStyle IsNot Nothing Then Return GroupStyle
            If Navigator IsNot Nothing AndAlso Navigator.Style IsNot Nothing AndAlso Navigator.Style.DefaultGroupStyle IsNot Nothing Then Return Navigator.Style.DefaultGroupStyle
            Return New GroupStyle
        End Function

        Public Sub ExpandAll()
            For i As Integer = 0 To Nodes.Count - 1
                Nodes(i).View.ExpandAll()
            Next
        End Sub
    End Class

    Public Class GroupEnumerator
        Inherits ListEnumerator(Of Group)

        Friend Sub New(ByVal groups As List(Of Group))
            MyBase.New(groups)
        End Sub
    End Class

    Public Class GroupCollection
        Private ReadOnly myGroups As New List(Of Group)
        Private ReadOnly myNavigator As Navigator

        Friend Sub New(ByVal owner As Navigator)
            myNavigator = owner
        End Sub

        Public Function Add(ByVal text As String) As Group
            Dim g As New Group With {.Text = text}
            Add(g)
            Return g
        End Function

        Public Sub Add(ByVal g As Group)
            g.Navigator = myNavigator
            myGroups.Add(g)
            myNavigator.Arrange()
        End Sub

        Public Sub AddRange(ByVal groups As Group())
            For Each g As Group In groups
                Add(g)
            Next
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            myGroups.RemoveAt(index)
            myNavigator.Arrange()
        End Sub

        Public Sub Clear()
            myGroups.Clear()
            myNavigator.Arrange()
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Group
            Get
                Return myGroups(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return myGroups.Count
            End Get
        End Property

        Public Function Contains(ByVal g As Group) As Boolean
            Return myGroups.Contains(g)
        End Function

        Public Function GetEnumerator() As GroupEnumerator
            Return New GroupEnumerator(New List(Of Group)(myGroups))
        End Function
    End Class

    ''' <summary>Group headers on top, the selected group's tree below them and its panel at the bottom.</summary>
    Public Class Navigator
        Inherits Panel
        Friend ReadOnly Tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}
        Private ReadOnly myHeaders As New Panel With {.Dock = DockStyle.Top, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
        Private ReadOnly myPanelHost As New Panel With {.Dock = DockStyle.Bottom, .Height = 0}
        Private mySelected As Group
        Public ReadOnly Groups As GroupCollection
        Public Style As New NavigatorStyle
        Public Theme, _Theme As NavigatorTheme
        Public GroupImageList As ImageList
        Public PathSeparator As String
        Public Sorted As Boolean
        Public TooltipPopDelay As Integer
        Public Event NodeMouseClick(ByVal e As EventArgs, ByVal oNode As Node)
        Public Event GroupMouseDown(ByVal e As MouseEventArgs, ByVal oGroup As Group)
        Public Event GroupMouseEnter(ByVal oGroup As Group)
        Public Event AfterGroupExpand(ByVal oGroup As Group)

        Public Sub New()
            Groups = New GroupCollection(Me)
            Controls.Add(Tree)
            Controls.Add(myPanelHost)
            Controls.Add(myHeaders)
            AddHandler Tree.NodeMouseClick, Sub(s As Object, e As TreeNodeMouseClickEventArgs) RaiseEvent NodeMouseClick(e, CType(e.Node.Tag, Node))
        End Sub

        Public Property SelectedGroup() As Group
            Get
                Return mySelected
            End Get
            Set(ByVal value As Group)
                If value Is mySelected Then Return
                mySelected = value
                ShowSelected()
                If value IsNot Nothing Then RaiseEvent AfterGroupExpand(value)
            End Set
        End Property

        Public ReadOnly Property SelectedNode() As Node
            Get
                If Tree.SelectedNode Is Nothing Then Return Nothing
                Return CType(Tree.SelectedNode.Tag, Node)
            End Get
        End Property

        Public Function GetNodeByKey(ByVal key As String) As Node
            If mySelected Is Nothing Then Return Nothing
            Return mySelected.Nodes.Find(key)
        End Function

        Public Sub ClearNodeKeys()
        End Sub

        ''' <summary>Lays out a header button for each group, in the order of the groups.</summary>
        Friend Sub Arrange()
            ' A selected group that is removed leaves the selection to the first group left.
            If mySelected IsNot Nothing AndAlso Not Groups.Contains(mySelected) Then SelectedGroup = If(Groups.Count > 0, Groups(0), Nothing)
            myHeaders.SuspendLayout()
            myHeaders.Controls.Clear()
            For i As Integer = Groups.Count - 1 To 0 Step -1
                Dim g As Group = Groups(i)
                RemoveHandler g.Header.MouseDown, AddressOf Header_MouseDown
                RemoveHandler g.Header.MouseEnter, AddressOf Header_MouseEnter
                AddHandler g.Header.MouseDown, AddressOf Header_MouseDown
                AddHandler g.Header.MouseEnter, AddressOf Header_MouseEnter
                myHeaders.Controls.Add(g.Header)
            Next
            myHeaders.ResumeLayout()
        End Sub

        Friend Sub ShowSelected()
            Tree.BeginUpdate()
            Tree.Nodes.Clear()
            myPanelHost.Controls.Clear()
            myPanelHost.Height = 0
            If mySelected IsNot Nothing Then
                Tree.ImageList = mySelected.NodeImageList
                For i As Integer = 0 To mySelected.Nodes.Count - 1
                    Tree.Nodes.Add(mySelected.Nodes(i).View)
                Next
                If mySelected.Panel IsNot Nothing Then
                    mySelected.Panel.Dock = DockStyle.Fill
                    myPanelHost.Height = mySelected.Panel.Height
                    myPanelHost.Controls.Add(mySelected.Panel)
                End If
            End If
            For i As Integer = 0 To Groups.Count - 1
                Groups(i).Header.Font = New Font(Font, If(Groups(i) Is mySelected, FontStyle.Bold, FontStyle.Regular))
            Next
            Tree.EndUpdate()
        End Sub

        Private Sub Header_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim g As Group = CType(CType(sender, Control).Tag, Group)
            SelectedGroup = g
            RaiseEvent GroupMouseDown(e, g)
        End Sub

        Private Sub Header_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent GroupMouseEnter(CType(CType(sender, Control).Tag, Group))
        End Sub
    End Class

End Namespace
