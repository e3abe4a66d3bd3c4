' Stand-in for the items of DevComponents.DotNetBar (a commercial WinForms toolkit that no registry serves):
' buttons, labels, text and combo boxes and containers are models that the hosts (DotNetBar.Hosts.vb) show as
' ToolStrip items. Written from the program's calls; the cosmetic settings are accepted and ignored.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

    Public Class ItemCollection
        Inherits Collection(Of BaseItem)
        Friend Changed As Action

        Public Sub AddRange(ByVal items As BaseItem())
            For Each i As BaseItem In items
                Add(i)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As BaseItem
            Get
                For Each i As BaseItem In Me
                    If String.Equals(i.Name, name, StringComparison.OrdinalIgnoreCase) Then Return i
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Owner = Me
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChanged()
        End Sub

        Friend Sub OnChanged()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class BaseItem
        Inherits Component
        Private myText As String = ""
        Private myVisible As Boolean = True
        Private myEnabled As Boolean = True
        Protected Friend Views As New List(Of ToolStripItem)
        Friend Owner As ItemCollection
        Friend ClickSink As Action(Of BaseItem)
        Private myName As String = ""
        Public Tooltip As String = ""
        Public BeginGroup As Boolean
        Public ItemAlignment As eItemAlignment
        Public Cursor As Cursor
        Public ReadOnly SubItems As New ItemCollection
        Public Event Click As EventHandler

        Public Sub New()
            SubItems.Changed = AddressOf SubItemsChanged
        End Sub

        Public Property Name() As String
            Get
                Return myName
            End Get
            Set(ByVal value As String)
                myName = If(value, "")
                Refresh()
            End Set
        End Property

        Public Overridable Property Text() As String
            Get
                Return myText
            End Get
            Set(ByVal value As String)
                myText = If(value, "")
                Refresh()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return myVisible
            End Get
            Set(ByVal value As Boolean)
                myVisible = value
                Refresh()
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return myEnabled
            End Get
            Set(ByVal value As Boolean)
                myEnabled = value
                Refresh()
            End Set
        End Property

        ''' <summary>The text a view shows: the Text, or a caption made from the Name when the Text is empty.</summary>
        Friend Function Caption() As String
            If myText <> "" Then Return myText
            Dim n As String = myName
            For Each prefix As String In New String() {"rbtn_", "rbtn", "btn_", "btn", "rib_", "lbl", "txt", "cbo"}
                If n.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) AndAlso n.Length > prefix.Length Then
                    n = n.Substring(prefix.Length)
                    Exit For
                End If
            Next
            Return n.Replace("_", " ").Trim()
        End Function

        Public Overridable Sub RaiseClick()
            OnClick()
        End Sub

        Protected Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
            If ClickSink IsNot Nothing Then ClickSink(Me)
        End Sub

        ''' <summary>Brings each view up to date with the item's state.</summary>
        Public Overridable Sub Refresh()
            For Each v As ToolStripItem In Views
                UpdateView(v)
                If v.Owner IsNot Nothing Then v.Owner.PerformLayout()
            Next
        End Sub

        Protected Overridable Sub UpdateView(ByVal v As ToolStripItem)
            If Not TypeOf v Is ToolStripControlHost Then v.Text = Caption()
            v.Visible = myVisible
            v.Enabled = myEnabled
            v.ToolTipText = Tooltip
            v.Alignment = If(ItemAlignment = eItemAlignment.Far, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
        End Sub

        ''' <summary>Makes a new view of this item for a host; inMenu is True inside a drop-down.</summary>
        Friend Overridable Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If SubItems.Count > 0 Then
                Dim d As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem, ToolStripDropDownItem), New ToolStripDropDownButton)
                AddHandler d.DropDownOpening, Sub() FillMenu(d)
                d.DropDownItems.Add(New ToolStripMenuItem)
                v = d
            ElseIf inMenu Then
                v = New ToolStripMenuItem
            Else
                v = New ToolStripButton
            End If
            AddHandler v.Click, Sub() If Not (TypeOf v Is ToolStripDropDownButton) Then RaiseClick()
            Return AddView(v)
        End Function

        Friend Function AddView(ByVal v As ToolStripItem) As ToolStripItem
            Views.Add(v)
            UpdateView(v)
            Return v
        End Function

        Friend Sub FillMenu(ByVal d As ToolStripDropDownItem)
            d.DropDownItems.Clear()
            Hosts.Fill(d.DropDownItems, SubItems, ClickSink, True)
        End Sub

        Private Sub SubItemsChanged()
            If Owner IsNot Nothing Then Owner.OnChanged()
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Private myChecked As Boolean
        Private myImage As Image
        Public ImageIndex As Integer = -1
        Public AutoExpandOnClick As Boolean
        Public ButtonStyle As eButtonStyle
        Public HotTrackingStyle As eHotTrackingStyle
        Public HoverImage As Image
        Public ImagePosition As eImagePosition
        Public HotFontUnderline As Boolean
        Public ForeColor, HotForeColor As Color
        Public PopupAnimation As ePopupAnimation
        Public PopupWidth, SubItemsExpandWidth As Integer
        Public AutoCollapseOnClick As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal sName As String, ByVal sText As String)
            Name = sName
            Text = sText
        End Sub

        Public Property Checked() As Boolean
            Get
                Return myChecked
            End Get
            Set(ByVal value As Boolean)
                myChecked = value
                OnCheckedChanged()
                Refresh()
            End Set
        End Property

        Public Property Image() As Image
            Get
                Return myImage
            End Get
            Set(ByVal value As Image)
                myImage = value
                Refresh()
            End Set
        End Property

        Protected Overridable Sub OnCheckedChanged()
        End Sub

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            If SubItems.Count > 0 AndAlso Not inMenu AndAlso Not AutoExpandOnClick Then
                Dim s As New ToolStripSplitButton
                AddHandler s.ButtonClick, Sub() RaiseClick()
                AddHandler s.DropDownOpening, Sub() FillMenu(s)
                s.DropDownItems.Add(New ToolStripMenuItem)
                Return AddView(s)
            End If
            Return MyBase.CreateView(inMenu)
        End Function

        Protected Overrides Sub UpdateView(ByVal v As ToolStripItem)
            MyBase.UpdateView(v)
            If myImage IsNot Nothing AndAlso myImage.Width > 1 Then v.Image = myImage
            If TypeOf v Is ToolStripButton Then CType(v, ToolStripButton).Checked = myChecked
            If TypeOf v Is ToolStripMenuItem Then CType(v, ToolStripMenuItem).Checked = myChecked
        End Sub
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Public BorderType As eBorderType
        Public ForeColor, BackColor, SingleLineColor As Color
        Public PaddingLeft, PaddingRight, PaddingTop, PaddingBottom As Integer
        Public DividerStyle As Boolean
        Public Font As Font
        Public TextAlignment, TextLineAlignment As StringAlignment

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            Return AddView(New ToolStripLabel)
        End Function

        Protected Overrides Sub UpdateView(ByVal v As ToolStripItem)
            MyBase.UpdateView(v)
            v.Text = Text
        End Sub
    End Class

    Public Class TextBoxItem
        Inherits BaseItem
        Public ReadOnly TextBox As New System.Windows.Forms.TextBox
        Public AlwaysShowCaption As Boolean
        Public SelectedText As String
        Public SelectionStart, SelectionLength As Integer
        Public MenuVisibility As eMenuVisibility
        Public RecentlyUsed As Boolean

        Public Property TextBoxWidth() As Integer
            Get
                Return TextBox.Width
            End Get
            Set(ByVal value As Integer)
                TextBox.Width = value
            End Set
        End Property

        Public Property ControlText() As String
            Get
                Return TextBox.Text
            End Get
            Set(ByVal value As String)
                TextBox.Text = value
            End Set
        End Property

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            Return AddView(New ToolStripControlHost(TextBox))
        End Function
    End Class

    Public Class ComboBoxItem
        Inherits BaseItem
        Private ReadOnly Combo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Public ItemHeight As Integer
        Public Shadows Event Click As EventHandler
        Public Event MouseDown As MouseEventHandler

        Public Sub New()
            AddHandler Combo.SelectionChangeCommitted, Sub() RaiseEvent Click(Me, EventArgs.Empty)
            AddHandler Combo.MouseDown, Sub(s As Object, e As MouseEventArgs) RaiseEvent MouseDown(Me, e)
        End Sub

        Public ReadOnly Property Items() As ComboBox.ObjectCollection
            Get
                Return Combo.Items
            End Get
        End Property

        Public Property SelectedIndex() As Integer
            Get
                Return Combo.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                Combo.SelectedIndex = value
            End Set
        End Property

        Public ReadOnly Property SelectedItem() As Object
            Get
                Return Combo.SelectedItem
            End Get
        End Property

        Public Overrides Property Text() As String
            Get
                Return Combo.Text
            End Get
            Set(ByVal value As String)
                Dim i As Integer = Combo.FindStringExact(value)
                If i >= 0 Then Combo.SelectedIndex = i
            End Set
        End Property

        Public Property ComboWidth() As Integer
            Get
                Return Combo.Width
            End Get
            Set(ByVal value As Integer)
                Combo.Width = value
            End Set
        End Property

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            Return AddView(New ToolStripControlHost(Combo))
        End Function
    End Class

    Public Class ItemContainer
        Inherits BaseItem
        Public LayoutOrientation As eOrientation
        Public BackgroundStyle As New ElementStyle
        Public MinimumSize As Size
        Public HorizontalItemAlignment As eHorizontalItemsAlignment
    End Class

    Public Class ControlContainerItem
        Inherits BaseItem
        Public Control As Control
        Public AllowItemResize As Boolean
        Public MenuVisibility As eMenuVisibility

        Public Sub New()
        End Sub

        Public Sub New(ByVal sName As String, ByVal sText As String)
            Name = sName
            Text = sText
        End Sub

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            If Control Is Nothing Then Return AddView(New ToolStripLabel)
            Return AddView(New ToolStripControlHost(Control) With {.AutoSize = False, .Size = Control.Size})
        End Function
    End Class

    Public Class RibbonTabItem
        Inherits ButtonItem
        Public Panel As RibbonPanel
        Public Group As RibbonTabItemGroup
        Friend Ribbon As RibbonControl

        Protected Overrides Sub OnCheckedChanged()
            If Checked AndAlso Ribbon IsNot Nothing AndAlso Ribbon.SelectedRibbonTabItem IsNot Me Then Ribbon.SelectedRibbonTabItem = Me
        End Sub

        Public Overrides Sub RaiseClick()
            Checked = True
            MyBase.RaiseClick()
        End Sub
    End Class

    Public Class RibbonTabItemGroup
        Inherits Component
        Public GroupTitle As String
        Public Style As New ElementStyle
    End Class

    Public Class ExplorerBarGroupItem
        Inherits BaseItem
        Private myExpanded As Boolean
        Public Image As Image
        Public BackStyle, TitleStyle, TitleHotStyle As New ElementStyle
        Public BackgroundStyle, HeaderStyle, HeaderHotStyle As New ItemStyle
        Public StockStyle As eExplorerBarStockStyle
        Public ThemeAware, CanCustomize As Boolean
        Public ExpandBackColor, ExpandBorderColor, ExpandForeColor, ExpandHotBackColor, ExpandHotBorderColor As Color
        ''' <summary>Set by the explorer bar: shows the group's Text and Expanded anew.</summary>
        Friend Changed As Action

        Public Property Expanded() As Boolean
            Get
                Return myExpanded
            End Get
            Set(ByVal value As Boolean)
                myExpanded = value
                Refresh()
            End Set
        End Property

        Public Overrides Sub Refresh()
            MyBase.Refresh()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class TabItem
        Inherits Component
        Private myText As String = ""
        Private myVisible As Boolean = True
        Private myPanel As TabControlPanel
        Public Name As String
        Public ImageIndex As Integer
        Public Tooltip As String
        Public BackColor, BackColor2 As Color
        Public PredefinedColor As eTabItemColor
        Public CloseButtonBounds As Rectangle
        Friend Page As New TabPage
        Friend Owner As System.Windows.Forms.TabControl

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Text() As String
            Get
                Return myText
            End Get
            Set(ByVal value As String)
                myText = value
                Page.Text = value
            End Set
        End Property

        Public Property AttachedControl() As TabControlPanel
            Get
                Return myPanel
            End Get
            Set(ByVal value As TabControlPanel)
                myPanel = value
                If value IsNot Nothing Then
                    value.Dock = DockStyle.Fill
                    Page.Controls.Add(value)
                End If
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return myVisible
            End Get
            Set(ByVal value As Boolean)
                myVisible = value
                If Owner IsNot Nothing Then Hosts.Show(Owner)
            End Set
        End Property
    End Class

    Public Class SuperTooltipInfo
        Public BodyText As String

        Public Sub New(ByVal header As String, ByVal footer As String, ByVal body As String, ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor)
            BodyText = body
        End Sub
    End Class

    Public Class SuperTooltip
        Inherits Component
        Public DefaultFont As Font
        Public LicenseKey As String
        Public MinimumTooltipSize As Size

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetSuperTooltip(ByVal item As BaseItem, ByVal info As SuperTooltipInfo)
            item.Tooltip = info.BodyText
            item.Refresh()
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors
    Public Class ComboItem
        Public Text As String
        Public Image As Image

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
