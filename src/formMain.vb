' Declares the state of a ribbon-based main Windows Forms window. Most fields are Friend
' WithEvents references to DevComponents DotNetBar ribbon parts, plus a few standard WinForms
' check boxes, date pickers and file dialogs. Handlers in other parts of this partial class can
' bind to them through Handles clauses. The private fields hold a Pipeline clipboard slot,
' references to two child forms, nine DealList slots, a splash form and string and Boolean flags.
' Nothing is constructed in this file, so every field starts at its type's default (Nothing, False
' or 0) until other code assigns it.
#Region " Imports "

Imports System.Drawing.Printing
Imports ADOX
Imports System.IO
Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports Desktop_Sales_Manager.clsPipelineCopier
Imports Desktop_Sales_Manager.clsTimeline

#End Region

Partial Public Class formMain
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Because these fields are WithEvents, a method anywhere in formMain can name them in a
    ''' Handles clause. Assigning a new object to one of them moves those bindings from the old
    ''' object to the new one, and assigning Nothing drops them.
    ''' </summary>
    Friend WithEvents rbtn_Action_Communicate_Email_Journal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Communicate_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Communicate_Mailmerge_Copy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Communicate_MailMerge_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Communicate_Mailmerge As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A TextBoxItem is a text entry hosted as an item inside a ribbon bar rather than a standalone
    ''' TextBox, so its text is reached through this field and the DotNetBar item API.
    ''' </summary>
    Friend WithEvents txt_Action_Update_Value As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents rbtn_Action_Edit_Value As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' ItemContainer fields only group other items inside a RibbonBar for layout. The numbered
    ''' names say nothing about their contents, so find a container's role from the items placed in
    ''' it.
    ''' </summary>
    Friend WithEvents ItemContainer41 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer40 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' A RibbonBar is a captioned group of items on a ribbon panel; the rib_ prefix is a naming
    ''' habit only and has no effect on behavior.
    ''' </summary>
    Friend WithEvents rib_Action_Update As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Action_Updated_Selected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Communicate_Outlook As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Communicate_Outlook_Bcc As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rib_Action_Update_Journal As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Action_Update_Journal As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' rbtn_Action_Update_Journal, rbtn_Action_Update_Journal1 and rbtn_Action_Update_Journal2 are
    ''' three distinct objects, so a handler fires for all three only if its Handles clause lists
    ''' each one.
    ''' </summary>
    Friend WithEvents rbtn_Action_Update_Journal1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Update_Journal2 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' LabelItem fields are text-only ribbon items with numbered names. Renaming one means updating
    ''' every reference in the other parts of the partial class, because VB resolves these names at
    ''' compile time.
    ''' </summary>
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer34 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem5 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem6 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer42 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer43 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem7 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem8 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem9 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem10 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rib_Action_Timeline As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Action_Timeline As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' These Action-group archive and delete items are separate objects from rbtn_Opp_Archive and
    ''' rbtn_Opp_Delete declared further down, so wiring one does not wire the other.
    ''' </summary>
    Friend WithEvents rbtn_Action_Opp_Archive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Opp_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem11 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem12 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem13 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem14 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem15 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem16 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem17 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem18 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem19 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem20 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem21 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem22 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem23 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem24 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem25 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem26 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem27 As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' The numbered RibbonBar fields are not declared in numeric order. Declaration order has no
    ''' effect on where a bar appears, which depends only on the panel it is added to.
    ''' </summary>
    Friend WithEvents RibbonBar15 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar17 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar22 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar23 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents RibbonBar20 As DevComponents.DotNetBar.RibbonBar
    ''' <summary>
    ''' btnOurWebsite and the btnSupport and btnTemplateAuthor items that follow use the btn_ style
    ''' rather than rbtn_, but they are the same ButtonItem type and handle clicks the same way.
    ''' </summary>
    Friend WithEvents btnOurWebsite As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnTemplateAuthorWebsite As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSupportWebsite As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSupportFAQWebsite As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSupportViaEmail As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Two sets of four window-arrangement items exist: these btnPipelineWindow items and the
    ''' rbtn_Pipeline_Win items below. Each is its own object, so a change to one set's handler
    ''' leaves the other set as it was.
    ''' </summary>
    Friend WithEvents btnPipelineWindowCascade As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPipelineWindowTileHorizontal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPipelineWindowTileVertical As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPipelineWindowCloseAll As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' DockSite controls are the containers a DotNetBarManager docks bars into, one per form edge.
    ''' The barMgr field below is declared alongside them.
    ''' </summary>
    Friend WithEvents barLeftDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents barRightDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents barTopDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents barBottomDockSite As DevComponents.DotNetBar.DockSite
    ''' <summary>
    ''' barMgr is the DotNetBarManager; the bar definition filename held in myBarDefinitionFilename
    ''' is a separate String field that starts as Nothing.
    ''' </summary>
    Friend WithEvents barMgr As DevComponents.DotNetBar.DotNetBarManager
    ''' <summary>
    ''' A file dialog object is reusable and its FileName keeps the last chosen path between calls.
    ''' A caller should therefore check ShowDialog's DialogResult, which is Cancel when the user
    ''' backs out, before acting on FileName.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents rbtn_File As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' ComboItem comes from DevComponents.Editors rather than DotNetBar, so these are entries meant
    ''' for a DevComponents combo control, not ribbon items.
    ''' </summary>
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' Window-arrangement items on the Pipeline side; the MdiLayout values they relate to are
    ''' Cascade, TileHorizontal, TileVertical and ArrangeIcons, while CloseAll has no MdiLayout
    ''' counterpart.
    ''' </summary>
    Friend WithEvents rbtn_Pipeline_Win_Horizontal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Win_Cascade As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Win_CloseAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Win_Vertical As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Save As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' In a DotNetBar ribbon each RibbonTabItem is paired with one RibbonPanel that shows when the
    ''' tab is selected, and that panel holds the RibbonBars.
    ''' </summary>
    Friend WithEvents RibbonTabItem4 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel6 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' VB identifiers ignore case, so ribbonBar3 cannot coexist with a field named RibbonBar3. Any
    ''' new numbered bar must differ by more than letter case.
    ''' </summary>
    Friend WithEvents ribbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents itemContainer6 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents itemContainer7 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_File_Exit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar6 As DevComponents.DotNetBar.RibbonBar
    ''' <summary>
    ''' Pipeline-level commands (combine, new, open, close, delete, save) are separate objects from
    ''' the rbtn_File commands below, even where their captions may match.
    ''' </summary>
    Friend WithEvents rbtn_Pipeline_Combine As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Close As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_DataCenter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Mailbox_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Mailbox_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_SaveAs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RibbonBar7 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Pipeline_Archive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Create As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_OpenFrom As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_SaveTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_SaveAs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Close As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer36 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_File_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_OpenArchive As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The rbtn_File_Open_ items and the matching rbtn_File_Save_ items are sub-items of the open
    ''' and save buttons. Each is a distinct ButtonItem needing its own Handles binding.
    ''' </summary>
    Friend WithEvents rbtn_File_Open_File As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Open_Outlook As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Open_Pocket As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Open_Mailbox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Open_PDA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Open_Outlook As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Open_Mailbox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Save_PDA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Save_Mailbox1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Save_File As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer35 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_File_Save_Pocket As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Save_Mailbox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Save_File As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Tools-tab items start here. Their prefixes group them only by name; the ribbon structure
    ''' they belong to is set where they are added to rib_Tools_ bars.
    ''' </summary>
    Friend WithEvents rbtn_Tools_DataCenter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Config_Options As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents rbtn_Tools_Template_Standard As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer11 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Tools_ColumnSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rib_Tools_Template As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rib_Tools_DataCenter As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rib_Tools_Config As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rib_Tools_Columns As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Filter_Search As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rib_Tools_Categories As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Tools_Template_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer12 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer13 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer14 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer15 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' The rbtn_Tools_Cat_ items, including rbtn_Tools_Cat_Reset and rbtn_Tools_Cat_Select further
    ''' down, are independent ButtonItems with no built-in link between them.
    ''' </summary>
    Friend WithEvents rbtn_Tools_Cat_Dashboard As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Pipeline As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Sales As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Week As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Quarter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rib_Filter_Fields As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Tools_Cat_Probability As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Stage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Status As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Config_ShowDashboard As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Template_B2b As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Template_B2c As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Template_Consulting As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Reset As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The rdbtn_ prefix differs from rbtn_ but the type is still ButtonItem, so a text search for
    ''' "rbtn_" will miss these five column items.
    ''' </summary>
    Friend WithEvents rdbtn_Tools_Col_Data_Show As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rdbtn_Tools_Col_Data_Hide As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rdbtn_Tools_Col_Prop_Show As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rdbtn_Tools_Col_Prop_Hide As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rib_FilterStatus As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rdbtn_Tools_Col_ShowAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer10 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer16 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Tools_Col_Sales As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Col_Sales_Revenue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Col_Sales_Status As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Col_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Col_Month_Rev_Probability As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' rib_Tools_Fill and rib_Pipeline_Fill are separate RibbonBar objects on different panels;
    ''' editing one leaves the other untouched.
    ''' </summary>
    Friend WithEvents rib_Tools_Fill As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Pipeline_Pocket_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Pocket_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    ''' <summary>
    ''' lblDateRange is a ribbon LabelItem, distinct from the dateBegin and dateEnd pickers.
    ''' Changing a picker does not update this label unless code sets its Text.
    ''' </summary>
    Friend WithEvents lblDateRange As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rib_Pipeline_Fill As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Tools_Col_Month_BookDate_Rev_Probability As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer18 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Tools_Col_Probability As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar8 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar9 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar10 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar11 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer17 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer27 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer19 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer21 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' Report items start here. Each report is its own ButtonItem, so adding a report means
    ''' declaring a field and binding a handler for it.
    ''' </summary>
    Friend WithEvents rbtn_Reports_Deals_PastDue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Deals_BigDeals As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Deals_Overview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Deals_Close As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Deals_Contacts As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Deals_Active As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Deals_Journal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Forecast_Bar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Forecast_Radar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_Reports_Forecast_Revenue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Forecast_Pie As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Forecast_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Forecast_Timing As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_Winning As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_OfferingCompetitors As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_Offering As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_Selling_Competitors As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_Selling As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_Advantage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_SummaryAnalysis As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_Summary_Top As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer26 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Reports_Deals As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Deals_DealSheets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_WinLoss_Last_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_WinLoss_Last_QTR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_WinLoss_MTD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_WinLoss_QTD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_Bar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_Pie As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_Radar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_Project_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Revenue_Projection As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Analysis_SalesCycle As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' rbtn_Opp_Dates_Last_FY_Quarter is declared among the report fields, but declaration position
    ''' has no effect. It appears wherever it is added to a container, like the other rbtn_Opp_Dates
    ''' items.
    ''' </summary>
    Friend WithEvents rbtn_Opp_Dates_Last_FY_Quarter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_Close_Days As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_Active_Age As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_WinLoss_LastMonth As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' OpenFileDialog1 and openFile_Import are two separate dialog objects. Each keeps its own
    ''' Filter, InitialDirectory and last FileName.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rbtn_Reports_Executive_WinLoss_LastQtr As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_WinLoss_MTD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_WinLoss_QTD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_BigDeals As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_Revenue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_SalesCycle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_Revenue_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_Last_FY_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_Close As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_Advantage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Reports_Executive_PastDue As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' riBControl_Main is the RibbonControl that owns the tab items below; the odd casing of its
    ''' prefix must be kept exactly in any Handles clause.
    ''' </summary>
    Friend WithEvents riBControl_Main As DevComponents.DotNetBar.RibbonControl
    ''' <summary>
    ''' These RibbonTabItem fields select which RibbonPanel the ribbon shows. Selecting a tab in
    ''' code has the same visible effect as a click.
    ''' </summary>
    Friend WithEvents ribOpportunities As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ribPipeline As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ribReports As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ribTools As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ribHelp As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonBar12 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar13 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer20 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Opp_Dates_This_FY_Quarter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer22 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Opp_Paste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Cut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Copy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Communicate_Email_Bcc As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Archive As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' rbtn_Opp_Cut_1 and rbtn_Opp_Copy_1 are distinct from rbtn_Opp_Cut and rbtn_Opp_Copy, so the
    ''' same action reachable from two places needs both objects listed in the handler.
    ''' </summary>
    Friend WithEvents rbtn_Opp_Cut_1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Copy_1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents rbtn_Opp_Dates_This_FY_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ItemContainer29 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RibbonBar16 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar18 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar19 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer30 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer31 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer32 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' Help items; rbtn_Help_Search sits beside txt_Help_Search, whose text a handler would read
    ''' through that field.
    ''' </summary>
    Friend WithEvents rbtn_Help_About As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Help_Contents As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Help_Index As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Help_Search As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_Last_30 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer33 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' lblVersion is a LabelItem whose Text must be set in code to show anything meaningful.
    ''' </summary>
    Friend WithEvents lblVersion As DevComponents.DotNetBar.LabelItem
    Friend WithEvents txt_Help_Search As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents rbtn_Help_License As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Cat_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_DataCenter_Mailbox_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_DataCenter_Mailbox_Save As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' btn_File_Import_Export and btn_File_Import break the rbtn_ pattern but are ordinary
    ''' ButtonItems.
    ''' </summary>
    Friend WithEvents btn_File_Import_Export As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_File_Import As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents openFile_Import As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rbtn_Opp_Clipboard_Mailmerge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem1 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents rbtn_Opp_Dates_Last_7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel7 As DevComponents.DotNetBar.RibbonPanel
    ''' <summary>
    ''' These are standard WinForms CheckBoxes, not DotNetBar items. Setting Checked from code
    ''' raises CheckedChanged exactly as a user click does, so handlers run for programmatic changes
    ''' too.
    ''' </summary>
    Friend WithEvents chkStatusPostponed As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusLost As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusWon As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusContract As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusEngaged As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusUnknown As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The status select-all and select-active buttons are separate from the check boxes. Any link
    ''' between them exists only in handler code.
    ''' </summary>
    Friend WithEvents rbtn_Opp_Status_SelectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Status_Select_Active As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Setting a DateTimePicker's Value from code raises ValueChanged just as a user edit does, and
    ''' a Value outside MinDate to MaxDate throws ArgumentOutOfRangeException. The two pickers do
    ''' not themselves keep dateBegin at or before dateEnd.
    ''' </summary>
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents ItemContainer28 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' Each preset date-range button is its own object; presets like Next_30 or Last_Week compute
    ''' nothing by themselves and need a handler to set the pickers.
    ''' </summary>
    Friend WithEvents rbtn_Opp_Dates_Next_30 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_All As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_This_Week As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_This_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_This_Quarter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_Last_Week As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_Last_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_Last_Quarter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Dates_Next_7 As DevComponents.DotNetBar.ButtonItem
#End Region

#Region " Private Vars "


    ''' <summary>
    ''' oppClipboard is Public, so any class holding a formMain reference can read or replace it. It
    ''' starts as Nothing, so readers must check for Nothing before use.
    ''' </summary>
    Public oppClipboard As Pipeline
    ' Used for layout of windows
    Private myMdiLayout As System.Windows.Forms.MdiLayout

    ''' <summary>
    ''' Baby holds a formMDIMaster reference and starts as Nothing; assigning a form to it neither
    ''' shows the form nor makes it an MDI child.
    ''' </summary>
    Private Baby As formMDIMaster
    ''' <summary>
    ''' BabyPipe holds a formPipeline reference, also Nothing until assigned, and is independent of
    ''' Baby.
    ''' </summary>
    Private BabyPipe As formPipeline
    ''' <summary>
    ''' The constant is a bare filename with no folder. If passed directly to file APIs it resolves
    ''' against the process's current directory, which can change at run time, so combine it with an
    ''' explicit folder when building a path.
    ''' </summary>
    Private Const myTemplateFilename As String = "template.sos"

    ''' <summary>
    ''' Starts as Nothing, so code reading it before assignment gets Nothing, not a path.
    ''' </summary>
    Private myBarDefinitionFilename As String       ' Name of ribbon definitions file
    ''' <summary>
    ''' Typed Object, so using its members needs a cast or late binding, which Option Strict On
    ''' forbids; it is Nothing until assigned.
    ''' </summary>
    Private myBarDashboard As Object                ' Dashboard bar

    ''' <summary>
    ''' Nine DealList fields, none constructed here. Each starts as Nothing and must be created
    ''' before its members are used, and replacing one leaves the other eight untouched.
    ''' </summary>
    Private mydlistWatched As DealList
    Private mydlistOverAmt As DealList
    Private mydlistThisMonth As DealList
    Private mydlistAdvantage As DealList
    Private mydlistDisadvantage As DealList
    Private mydlistOverdue As DealList
    Private mydlistNoActivity As DealList
    Private mydlistWon As DealList
    Private mydlistLost As DealList



    ''' <summary>
    ''' frmSplash starts as Nothing; a SplashForm is an ordinary Form object, so it must be shown
    ''' and later closed or disposed explicitly.
    ''' </summary>
    Private frmSplash As SplashForm

    ' FLAGS
    Private IgnoreStatusChecks As Boolean
    ''' <summary>
    ''' IgnoreStatusChecks and IgnoreDateClicks are Boolean fields and start False. Their values
    ''' matter only where handler code reads them, and nothing here resets them.
    ''' </summary>
    Private IgnoreDateClicks As Boolean
    ''' <summary>
    ''' PickMe starts as Nothing. VB's = operator treats Nothing and a zero-length string alike, but
    ''' calling a member such as Length on Nothing throws NullReferenceException.
    ''' </summary>
    Private PickMe As String

    ''' <summary>
    ''' components is Private and starts as Nothing; a Dispose override that disposes it must check
    ''' for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

End Class
