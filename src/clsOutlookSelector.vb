' Holds the state of a user control: the child controls that the designer creates, a public
' GotContact event, and fields for the current contact, error status, readiness flags and list
' sort order. The constructor builds every control through InitializeComponent before anything
' else can touch them. Dispose releases the designer's component container before handing off to
' the base control. With Option Strict On, members of the fields typed Object cannot be called
' late-bound here, so any use of them needs an explicit cast.
Option Strict On
Option Explicit On

Imports System
Imports System.diagnostics
Imports DevComponents.DotNetBar

Partial Public Class clsOutlookSelector
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses in this class attach to their events;
    ''' these first ones are Private, so only this class can reach them.
    ''' </summary>
    Private WithEvents colContact As System.Windows.Forms.ColumnHeader
    Private WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Private WithEvents tabSelection As DevComponents.DotNetBar.TabItem
    Private WithEvents tabContactNew As DevComponents.DotNetBar.TabItem
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents TabControlPanelSelection As DevComponents.DotNetBar.TabControlPanel
    Private WithEvents TabControlPanelNew As DevComponents.DotNetBar.TabControlPanel
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents TreeView1 As System.Windows.Forms.TreeView
    Private WithEvents colField As System.Windows.Forms.ColumnHeader
    Private WithEvents listContacts As System.Windows.Forms.ListView
    Private WithEvents TabStrip1 As DevComponents.DotNetBar.TabStrip
    Private WithEvents colLastFirst As System.Windows.Forms.ColumnHeader
    Private WithEvents colCompany As System.Windows.Forms.ColumnHeader
    Private WithEvents tabQT As DevComponents.DotNetBar.TabItem
    Private WithEvents tabAll As DevComponents.DotNetBar.TabItem
    Private WithEvents tabAD As DevComponents.DotNetBar.TabItem
    Private WithEvents tabEH As DevComponents.DotNetBar.TabItem
    Private WithEvents tabIL As DevComponents.DotNetBar.TabItem
    Private WithEvents tabMP As DevComponents.DotNetBar.TabItem
    Private WithEvents tabUZ As DevComponents.DotNetBar.TabItem
    Private WithEvents txtSearch As System.Windows.Forms.TextBox
    Private WithEvents panelResults As System.Windows.Forms.Panel
    Private WithEvents panelContacts As System.Windows.Forms.Panel
    Private WithEvents panelFolders As System.Windows.Forms.Panel
    Private WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Private WithEvents imgTreeview As System.Windows.Forms.ImageList
    ''' <summary>
    ''' From here on the controls are Friend, so other code in the same assembly can read or fill
    ''' these contact fields and buttons directly.
    ''' </summary>
    Friend WithEvents conEmail2 As System.Windows.Forms.TextBox
    Friend WithEvents conEmail1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents conAddressHome As System.Windows.Forms.TextBox
    Friend WithEvents conAddressBusiness As System.Windows.Forms.TextBox
    Friend WithEvents conPhoneMobile As System.Windows.Forms.TextBox
    Friend WithEvents conPhoneBusinessFax As System.Windows.Forms.TextBox
    Friend WithEvents conPhoneHome As System.Windows.Forms.TextBox
    Friend WithEvents conPhoneBusiness As System.Windows.Forms.TextBox
    Friend WithEvents conNameLast As System.Windows.Forms.TextBox
    Friend WithEvents conCompany As System.Windows.Forms.TextBox
    Friend WithEvents conTitle As System.Windows.Forms.TextBox
    Friend WithEvents conNameFirst As System.Windows.Forms.TextBox
    Friend WithEvents btnOutlookUpdate As System.Windows.Forms.Button
    Friend WithEvents btnOutlookAdd As System.Windows.Forms.Button
    Friend WithEvents btnOutlookDelete As System.Windows.Forms.Button
    Friend WithEvents lblWhoGotSelected As System.Windows.Forms.Label
    Friend WithEvents lblWhatsBeenDone As System.Windows.Forms.Label
    Friend WithEvents chkRefreshAfterOutlookChange As System.Windows.Forms.CheckBox
    Friend WithEvents btnContactClear As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because this event is Public, code outside the assembly can subscribe to it; its parameter
    ''' list is fixed by the GotContactEventHandler delegate.
    ''' </summary>
    Public Event GotContact As GotContactEventHandler
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two boxes are a custom control type from the application's own namespace, not a
    ''' Windows Forms or DotNetBar control.
    ''' </summary>
    Friend WithEvents rib_General_Business As Desktop_Sales_Manager.clsRibbonBox
    Friend WithEvents rib_Home_Personal As Desktop_Sales_Manager.clsRibbonBox
    Friend WithEvents btnClearFields As System.Windows.Forms.Button
    Friend WithEvents ExpandableSplitter2 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents colLast As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFirst As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnFindIt As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents grpFolder As System.Windows.Forms.GroupBox
    Friend WithEvents conWebsite As System.Windows.Forms.TextBox
    Friend WithEvents conMiddle As System.Windows.Forms.TextBox
    Friend WithEvents conDept As System.Windows.Forms.TextBox
    Friend WithEvents conAssistant As System.Windows.Forms.TextBox
    Friend WithEvents conSpouse As System.Windows.Forms.TextBox
    Friend WithEvents conPager As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents conHomeFax As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label

#End Region

    Friend parentControl As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds two captions, at indices 0 and 1.
    ''' </summary>
    Private Headers() As String = {"Full Name", "Company"}
    ''' <summary>
    ''' Starts False with an empty ErrorMessage beside it; both are Friend, so callers in the
    ''' assembly can read them directly.
    ''' </summary>
    Friend ErrorStatus As Boolean = False
    Friend ErrorMessage As String = ""

    Private objSubFolder As Object
    ''' <summary>
    ''' Created along with the instance, so it is never Nothing; a Visual Basic Collection indexes
    ''' its items from 1, not 0.
    ''' </summary>
    Private myfolders As New Collection ' Collection of Outlook folders
    Friend CurrentContact As Object
    ''' <summary>
    ''' The 20 is the upper bound, not the length, so this array has 21 slots, indices 0 through 20,
    ''' each starting as Nothing.
    ''' </summary>
    Friend CurrentContactMappedFields(20) As String
    ''' <summary>
    ''' Starts False, so any filtering that depends on it stays off until code sets it.
    ''' </summary>
    Private UseSearchFilter As Boolean = False
    Private myListItem As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' IsPrepared and TabSentMe both start False for each new instance.
    ''' </summary>
    Friend IsPrepared As Boolean = False
    Friend TabSentMe As Boolean = False

    ''' <summary>
    ''' InitializeComponent has to run before any control field is used, because until then every
    ''' one of them is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so the
        ' managed component container is released only in that case.
        If disposing Then
            ' components stays Nothing unless the designer code assigns it, so this check prevents
            ' a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is disposed last and on both paths, after this control has released its
        ' own components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Parts of the form that should be on autopilot :-)"
    ''' <summary>
    ''' Column 0 is the leftmost list column, so the initial sort is on that column in ascending
    ''' order.
    ''' </summary>
    Private sortColumn As Integer = 0
    Private sortAscending As Boolean = True

#End Region


End Class
