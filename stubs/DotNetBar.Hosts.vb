' Stand-in for the hosts of DevComponents.DotNetBar (a commercial WinForms toolkit that no registry serves): the
' ribbon, bars, dock sites, the bar manager with its XML bar definitions, the explorer bar, panels, splitters,
' tab controls and the balloon, built on plain Windows Forms. Written from the program's calls; cosmetic
' settings are accepted and ignored.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml

Namespace DevComponents.DotNetBar

    ''' <summary>Shows item models as ToolStrip items.</summary>
    Friend Module Hosts
        Friend Sub Fill(ByVal target As ToolStripItemCollection, ByVal items As IEnumerable(Of BaseItem), ByVal sink As Action(Of BaseItem), ByVal inMenu As Boolean)
            For Each item As BaseItem In items
                item.ClickSink = sink
                If item.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                If TypeOf item Is ItemContainer Then
                    Fill(target, item.SubItems, sink, inMenu)
                Else
                    target.Add(item.CreateView(inMenu))
                End If
            Next
        End Sub

        ''' <summary>Shows the visible tabs of a tab control as its pages, in the order of the tabs.</summary>
        Friend Sub Show(ByVal owner As System.Windows.Forms.TabControl)
            Dim tabs As List(Of TabItem) = If(TypeOf owner Is TabControl, CType(owner, TabControl).Tabs, CType(owner, TabStrip).Tabs)
            owner.TabPages.Clear()
            For Each t As TabItem In tabs
                If t.Visible Then owner.TabPages.Add(t.Page)
            Next
        End Sub
    End Module

    Public Class ColorEx
        Public Color As Color
        Public ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>The style of panels: colours that carry a scheme part.</summary>
    Public Class ItemStyle
        Public BackColor1, BackColor2, BorderColor, ForeColor As New ColorEx
        Public Alignment As StringAlignment
        Public GradientAngle, CornerDiameter As Integer
        Public Border As eBorderType
        Public BorderSide As eBorderSide
        Public CornerType As eCornerType
        Public BackgroundImagePosition As eBackgroundImagePosition
        Public Font As Font
    End Class

    ''' <summary>The style of ribbon bars, containers and explorer bars: plain colours.</summary>
    Public Class ElementStyle
        Public BackColor, BackColor2, BorderColor, TextColor, TextShadowColor As Color
        Public BackColorGradientAngle As Integer
        Public BackColorGradientType As eGradientType
        Public BackgroundImagePosition As eStyleBackgroundImage
        Public Border, BorderBottom, BorderLeft, BorderRight, BorderTop As eStyleBorderType
        Public BorderBottomWidth, BorderLeftWidth, BorderRightWidth, BorderTopWidth, CornerDiameter As Integer
        Public CornerTypeTopLeft, CornerTypeTopRight As eCornerType
        Public MarginLeft, MarginRight As Integer
        Public PaddingBottom, PaddingLeft, PaddingRight, PaddingTop As Integer
        Public TextShadowOffset As Point
        Public TextAlignment, TextLineAlignment As eStyleTextAlignment
    End Class

    Public Class ColorScheme
        Public BarBackground, BarBackground2, BarCaptionBackground, BarCaptionBackground2, BarCaptionInactiveBackground, BarDockedBorder As Color
        Public BarFloatingBorder, BarPopupBorder, BarStripeColor, ItemHotBackground, ItemHotBackground2, ItemHotBorder As Color
        Public ItemHotText, ItemPressedBackground, ItemText, MenuBackground, MenuBackground2, MenuBarBackground As Color
        Public MenuBarBackground2, MenuSide, MenuSide2, PanelBackground, PanelBackground2, TabBackground As Color
        Public TabBackground2, TabBorder, TabItemBackground, TabItemBackground2, TabItemBorder, TabItemBorderDark As Color
        Public TabItemBorderLight, TabItemHotBackground, TabItemHotBackground2, TabItemHotBorder, TabItemHotBorderDark, TabItemHotBorderLight As Color
        Public TabItemHotText, TabItemSelectedBackground, TabItemSelectedBackground2, TabItemSelectedBorder, TabItemSelectedBorderDark, TabItemSelectedBorderLight As Color
        Public TabItemSelectedText, TabItemSeparator, TabItemSeparatorShade, TabItemText, TabPanelBackground, TabPanelBackground2 As Color
        Public TabPanelBorder As Color
        Public DockSiteBackColorGradientAngle, TabBackgroundGradientAngle As Integer
    End Class

    Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize
        Public Shadows ReadOnly Items As New ItemCollection
        Public Images As ImageList
        Public DockSide As eDockSide
        Public Shadows Style As eDotNetBarStyle
        Public Stretch, SaveLayoutChanges, AntiAlias, CanDockBottom, CanDockTop, MenuBar As Boolean
        Public BackgroundImageAlpha As Byte
        Public GrabHandleStyle As eGrabHandleStyle
        Public ItemSpacing, PaddingLeft, PaddingTop As Integer
        Public DockOrientation As eOrientation
        Friend Manager As DotNetBarManager
        Private myShown As New List(Of BaseItem)

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            Items.Changed = AddressOf Rebuild
        End Sub

        ''' <summary>Items added at the end get views of their own; any other change makes all the views anew.
        ''' A bar hosting controls shows each under the item before it and is as high as the two.</summary>
        Friend Sub Rebuild()
            Dim shown As Integer = myShown.Count
            If Items.Count <= shown OrElse Not Items.Take(shown).SequenceEqual(myShown) Then
                MyBase.Items.Clear()
                shown = 0
            End If
            If Items.OfType(Of ControlContainerItem).Any Then
                LayoutStyle = ToolStripLayoutStyle.Flow
                CType(LayoutSettings, FlowLayoutSettings).FlowDirection = FlowDirection.TopDown
                AutoSize = False
            End If
            Hosts.Fill(MyBase.Items, Items.Skip(shown), AddressOf ItemClicked, False)
            myShown = Items.ToList
            Dim hosted As List(Of ToolStripControlHost) = MyBase.Items.OfType(Of ToolStripControlHost).ToList
            If hosted.Count > 0 Then Height = Padding.Vertical + hosted.Max(Function(v) v.Height + v.Margin.Vertical) + _
                MyBase.Items.Cast(Of ToolStripItem).Except(hosted).Select(Function(v) v.GetPreferredSize(Size.Empty).Height + v.Margin.Vertical).DefaultIfEmpty.Max
        End Sub

        Private Sub ItemClicked(ByVal item As BaseItem)
            If Manager IsNot Nothing Then Manager.OnItemClick(item)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DockSite
        Inherits Panel
        Public BackgroundImageAlpha As Byte
        Public BackgroundImagePosition As eBackgroundImagePosition
        Public DocumentDockContainer As Object
        Public NeedsLayout As Boolean

        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
        End Sub
    End Class

    ''' <summary>Keeps a form's bars, built from the bar definition file named by DefinitionName beside the program.</summary>
    Public Class DotNetBarManager
        Inherits Component
        Private myParent As Form
        Private myBars As BarCollection
        Public DefinitionName As String
        Public TopDockSite, BottomDockSite, LeftDockSite, RightDockSite As DockSite
        Public Images As ImageList
        Public ReadOnly AutoDispatchShortcuts As New List(Of eShortcut)
        Public ReadOnly ColorScheme As New ColorScheme
        Public LicenseKey As String
        Public Style As eDotNetBarStyle
        Public ThemeAware, DockingHintsEnabled, UseGlobalColorScheme As Boolean
        Public MenuDropShadow As eMenuDropShadow
        Public PopupAnimation As ePopupAnimation
        Public Event ItemClick As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ParentForm() As Form
            Get
                Return myParent
            End Get
            Set(ByVal value As Form)
                myParent = value
                AddHandler value.Load, AddressOf DockBars
            End Set
        End Property

        Public ReadOnly Property Bars() As BarCollection
            Get
                If myBars Is Nothing Then myBars = LoadDefinition()
                Return myBars
            End Get
        End Property

        Friend Sub OnItemClick(ByVal item As BaseItem)
            RaiseEvent ItemClick(item, EventArgs.Empty)
        End Sub

        ''' <summary>Reads the bars of the definition: &lt;bar name dock text visible&gt; holding &lt;button&gt; and &lt;label&gt; items.</summary>
        Private Function LoadDefinition() As BarCollection
            Dim result As New BarCollection(Me)
            Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, If(DefinitionName, ""))
            If DefinitionName = "" OrElse Not IO.File.Exists(file) Then Return result
            Dim doc As New XmlDocument
            doc.Load(file)
            For Each b As XmlElement In doc.DocumentElement.SelectNodes("bar")
                Dim aBar As New Bar With {.Name = b.GetAttribute("name"), .Text = b.GetAttribute("text"), .Manager = Me}
                aBar.Dock = If(b.GetAttribute("dock") = "Top", DockStyle.Top, DockStyle.Bottom)
                aBar.Visible = b.GetAttribute("visible") <> "false"
                For Each i As XmlElement In b.ChildNodes.OfType(Of XmlElement)()
                    Dim item As BaseItem = If(i.Name = "label", CType(New LabelItem, BaseItem), New ButtonItem)
                    item.Name = i.GetAttribute("name")
                    item.Text = i.GetAttribute("text")
                    item.ItemAlignment = If(i.GetAttribute("align") = "far", eItemAlignment.Far, eItemAlignment.Near)
                    aBar.Items.Add(item)
                Next
                result.Add(aBar)
            Next
            Return result
        End Function

        Private Sub DockBars(ByVal sender As Object, ByVal e As EventArgs)
            For Each aBar As Bar In Bars
                Dim site As DockSite = If(aBar.Dock = DockStyle.Top, TopDockSite, BottomDockSite)
                If site IsNot Nothing Then site.Controls.Add(aBar)
            Next
        End Sub
    End Class

    Public Class BarCollection
        Inherits List(Of Bar)
        Private ReadOnly myManager As DotNetBarManager

        Friend Sub New(ByVal manager As DotNetBarManager)
            myManager = manager
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Bar
            Get
                Return Find(Function(b) String.Equals(b.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class RibbonPanel
        Inherits Panel
        Public ReadOnly Style As New ItemStyle
        Public ColorSchemeStyle As eDotNetBarStyle
        Public AntiAlias As Boolean
    End Class

    ''' <summary>A group of ribbon items with its title below and, when asked, a dialog launcher beside the title.</summary>
    Public Class RibbonBar
        Inherits Panel
        Private ReadOnly myStrip As New ToolStrip With {.Dock = DockStyle.Fill, .LayoutStyle = ToolStripLayoutStyle.Flow, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly myTitle As New Label With {.Dock = DockStyle.Bottom, .Height = 16, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly myLauncher As New Button With {.Text = "...", .Dock = DockStyle.Right, .Width = 20, .Visible = False}
        Public ReadOnly Items As New ItemCollection
        Public ReadOnly BackgroundStyle, BackgroundMouseOverStyle, TitleStyle, TitleStyleMouseOver As New ElementStyle
        Public Style As eDotNetBarStyle
        Public AntiAlias, AutoOverflowEnabled As Boolean
        Public LicenseKey As String
        Public LayoutOrientation As eOrientation
        Public Event LaunchDialog As EventHandler

        Public Sub New()
            myTitle.Controls.Add(myLauncher)
            Controls.Add(myStrip)
            Controls.Add(myTitle)
            Items.Changed = Sub()
                                myStrip.Items.Clear()
                                Hosts.Fill(myStrip.Items, Items, Nothing, False)
                            End Sub
            AddHandler myLauncher.Click, Sub() RaiseEvent LaunchDialog(Me, EventArgs.Empty)
        End Sub

        Public Overrides Property Text() As String
            Get
                Return myTitle.Text
            End Get
            Set(ByVal value As String)
                myTitle.Text = value
            End Set
        End Property

        Public Property DialogLauncherVisible() As Boolean
            Get
                Return myLauncher.Visible
            End Get
            Set(ByVal value As Boolean)
                myLauncher.Visible = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot myStrip AndAlso e.Control IsNot myTitle Then e.Control.BringToFront()
        End Sub
    End Class

    ''' <summary>The ribbon: a strip of tabs and items above the panel of the selected tab.</summary>
    Public Class RibbonControl
        Inherits Panel
        Private ReadOnly myStrip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private mySelected As RibbonTabItem
        Public ReadOnly Items As New ItemCollection
        Public ReadOnly TabGroups As New List(Of RibbonTabItemGroup)
        Public ReadOnly BackgroundStyle As New ElementStyle
        Public Style As eDotNetBarStyle
        Public TabGroupHeight As Integer
        Public TabGroupsVisible As Boolean

        Public Sub New()
            Controls.Add(myStrip)
            Items.Changed = AddressOf Rebuild
        End Sub

        Private Sub Rebuild()
            myStrip.Items.Clear()
            Hosts.Fill(myStrip.Items, Items, Nothing, False)
            Dim chosen As RibbonTabItem = Nothing
            For Each t As RibbonTabItem In Items.OfType(Of RibbonTabItem)()
                t.Ribbon = Me
                If chosen Is Nothing OrElse t.Checked Then chosen = t
            Next
            If chosen IsNot Nothing Then SelectedRibbonTabItem = chosen
        End Sub

        Public Property SelectedRibbonTabItem() As RibbonTabItem
            Get
                Return mySelected
            End Get
            Set(ByVal value As RibbonTabItem)
                mySelected = value
                For Each t As RibbonTabItem In Items.OfType(Of RibbonTabItem)()
                    If t IsNot value AndAlso t.Checked Then t.Checked = False
                    If t.Panel IsNot Nothing Then
                        t.Panel.Dock = DockStyle.Fill
                        t.Panel.Visible = t Is value
                    End If
                Next
                If value IsNot Nothing AndAlso Not value.Checked Then value.Checked = True
                If value IsNot Nothing AndAlso value.Panel IsNot Nothing Then value.Panel.BringToFront()
                ' The tab strip docks first, so the panel fills what lies below it.
                myStrip.SendToBack()
            End Set
        End Property
    End Class

    ''' <summary>Groups of items, each with a header that expands or collapses it.</summary>
    Public Class ExplorerBar
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Groups As New ItemCollection
        Public Images, GroupImages As ImageList
        Public ReadOnly ColorScheme As New ColorScheme
        Public ReadOnly BackStyle As New ElementStyle
        Public AntiAlias, ThemeAware As Boolean
        Public StockStyle As eExplorerBarStockStyle
        Public Event ItemClick As EventHandler

        Public Sub New()
            AutoScroll = True
            Groups.Changed = AddressOf RecalcLayout
        End Sub

        Public Sub RecalcLayout()
            SuspendLayout()
            Controls.Clear()
            For Each g As ExplorerBarGroupItem In Groups.OfType(Of ExplorerBarGroupItem)()
                Dim group As ExplorerBarGroupItem = g
                Dim header As New Button With {.Text = g.Caption(), .Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
                Dim body As New ToolStrip With {.Dock = DockStyle.Top, .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, .GripStyle = ToolStripGripStyle.Hidden, .AutoSize = True, .Visible = g.Expanded}
                Hosts.Fill(body.Items, g.SubItems, Sub(i) RaiseEvent ItemClick(i, EventArgs.Empty), False)
                AddHandler header.Click, Sub() group.Expanded = Not group.Expanded
                g.Changed = Sub()
                                body.Visible = group.Expanded
                                header.Text = group.Caption()
                            End Sub
                g.SubItems.Changed = AddressOf RecalcLayout
                Controls.Add(header)
                Controls.Add(body)
                header.SendToBack()
                body.BringToFront()
                header.BringToFront()
            Next
            ' Controls dock in reverse order of addition: restore the order of the groups.
            For i As Integer = Controls.Count - 1 To 0 Step -1
                Controls(i).BringToFront()
            Next
            ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel that shows its Text.</summary>
    Public Class PanelEx
        Inherits Panel
        Public ReadOnly Style As New ItemStyle
        Public ColorSchemeStyle As eDotNetBarStyle
        Public CanvasColor As Color
        Public AntiAlias As Boolean

        Public Sub New()
            ResizeRedraw = True
        End Sub

        <Browsable(True)> Public Overrides Property Text() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Text = "" Then Return
            Using f As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center}
                Using b As New SolidBrush(If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color))
                    e.Graphics.DrawString(Text, If(Style.Font, Font), b, New RectangleF(0, 0, Width, If(TypeOf Me Is ExpandablePanel, Padding.Top, Height)), f)
                End Using
            End Using
        End Sub
    End Class

    Public Class ExpandablePanel
        Inherits PanelEx
        Public ReadOnly TitleStyle As New ItemStyle
        Public ExpandButtonVisible As Boolean

        Public Property TitleText() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property TitleHeight() As Integer
            Get
                Return Padding.Top
            End Get
            Set(ByVal value As Integer)
                Padding = New Padding(0, value, 0, 0)
            End Set
        End Property
    End Class

    Public Class ExpandableSplitter
        Inherits Splitter
        Public ExpandableControl As Control
        Public Expandable As Boolean
        Public Style As eSplitterStyle
        Public BackColor2, ExpandFillColor, ExpandLineColor, GripDarkColor, GripLightColor, HotBackColor, HotBackColor2 As Color
        Public HotExpandFillColor, HotExpandLineColor, HotGripDarkColor, HotGripLightColor As Color
        Public BackColor2SchemePart, BackColorSchemePart, ExpandFillColorSchemePart, ExpandLineColorSchemePart As eColorSchemePart
        Public GripDarkColorSchemePart, GripLightColorSchemePart, HotBackColor2SchemePart, HotBackColorSchemePart As eColorSchemePart
        Public HotExpandFillColorSchemePart, HotExpandLineColorSchemePart, HotGripDarkColorSchemePart, HotGripLightColorSchemePart As eColorSchemePart
    End Class

    Public Class ButtonX
        Inherits Button
        Public ReadOnly ColorScheme As New ColorScheme
        Public ColorTable As eButtonColor
    End Class

    Public Class TabControlPanel
        Inherits Panel
        Public ReadOnly Style As New ItemStyle
        Public ColorSchemeStyle As eDotNetBarStyle
        Public AntiAlias, UseCustomStyle As Boolean
        Public TabItem As TabItem
    End Class

    ''' <summary>Tabs whose pages hold the panels attached to them; a hidden tab leaves the control.</summary>
    Public Class TabControl
        Inherits System.Windows.Forms.TabControl
        Implements ISupportInitialize
        Public ReadOnly Tabs As New TabItemList(Me)
        Public ReadOnly ColorScheme As New ColorScheme
        Public Style As eTabStripStyle
        Public CanReorderTabs As Boolean
        Public SelectedTabFont As Font
        Public TabAlignment As eTabStripAlignment
        Public TabLayoutType As eTabLayoutType

        Public Property SelectedTabIndex() As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < TabCount Then SelectedIndex = value
            End Set
        End Property

        ''' <summary>The designer adds the panels to the control; they belong in the pages of their tabs.</summary>
        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New PanelCollection(Me)
        End Function

        Private Class PanelCollection
            Inherits System.Windows.Forms.TabControl.ControlCollection

            Public Sub New(ByVal owner As System.Windows.Forms.TabControl)
                MyBase.New(owner)
            End Sub

            Public Overrides Sub Add(ByVal value As Control)
                If Not TypeOf value Is TabControlPanel Then MyBase.Add(value)
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TabItemList
        Inherits List(Of TabItem)
        Private ReadOnly myOwner As System.Windows.Forms.TabControl

        Friend Sub New(ByVal owner As System.Windows.Forms.TabControl)
            myOwner = owner
        End Sub

        Public Shadows Sub Add(ByVal t As TabItem)
            MyBase.Add(t)
            t.Owner = myOwner
            Hosts.Show(myOwner)
        End Sub
    End Class

    ''' <summary>A row of tabs with no pages of their own; choosing one raises Click.</summary>
    Public Class TabStrip
        Inherits System.Windows.Forms.TabControl
        Public ReadOnly Tabs As New TabItemList(Me)
        Public ReadOnly ColorScheme As New ColorScheme
        Public AutoHideSystemBox, CanReorderTabs, CloseButtonVisible, MdiAutoHide, ShowMdiChildIcon As Boolean
        Public SelectedTabFont As Font
        Public TabAlignment As eTabStripAlignment
        Public TabLayoutType As eTabLayoutType

        Public Shadows Property SelectedTab() As TabItem
            Get
                Return Tabs.Find(Function(t) t.Page Is MyBase.SelectedTab)
            End Get
            Set(ByVal value As TabItem)
                If value IsNot Nothing Then MyBase.SelectedTab = value.Page
            End Set
        End Property

        Public Property SelectedTabIndex() As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < TabCount Then SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            OnClick(e)
        End Sub
    End Class

    ''' <summary>An alert window that shows its caption and content where it is put, and closes itself when told to.</summary>
    Public Class Balloon
        Inherits Form
        Private WithEvents myTimer As New Timer
        Public AutoClose As Boolean
        Public AutoCloseTimeOut As Integer
        Public AlertAnimation As eAlertAnimation
        Public AlertAnimationDuration As Integer
        Public BackColor2, BorderColor, CaptionColor As Color
        Public CaptionFont As Font
        Public BackgroundImagePosition As eBackgroundImagePosition
        Public Style As eBallonStyle
        Public TipOffset As Integer
        Public TipPosition As eTipPosition

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
        End Sub

        Public Property CaptionText() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property ShowCloseButton() As Boolean
            Get
                Return ControlBox
            End Get
            Set(ByVal value As Boolean)
                ControlBox = value
            End Set
        End Property

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            If AutoClose AndAlso AutoCloseTimeOut > 0 Then
                myTimer.Interval = AutoCloseTimeOut * 1000
                myTimer.Start()
            End If
        End Sub

        Private Sub myTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles myTimer.Tick
            myTimer.Stop()
            Close()
        End Sub
    End Class

    Public Class Office2007Form
        Inherits Form
    End Class

End Namespace
