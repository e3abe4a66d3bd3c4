Partial Class formMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formMain))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnPipelineWindowCascade = New DevComponents.DotNetBar.ButtonItem
        Me.btnPipelineWindowTileHorizontal = New DevComponents.DotNetBar.ButtonItem
        Me.btnPipelineWindowTileVertical = New DevComponents.DotNetBar.ButtonItem
        Me.btnPipelineWindowCloseAll = New DevComponents.DotNetBar.ButtonItem
        Me.btnSupportWebsite = New DevComponents.DotNetBar.ButtonItem
        Me.btnSupportFAQWebsite = New DevComponents.DotNetBar.ButtonItem
        Me.btnSupportViaEmail = New DevComponents.DotNetBar.ButtonItem
        Me.btnOurWebsite = New DevComponents.DotNetBar.ButtonItem
        Me.btnTemplateAuthorWebsite = New DevComponents.DotNetBar.ButtonItem
        Me.barMgr = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.barBottomDockSite = New DevComponents.DotNetBar.DockSite
        Me.barLeftDockSite = New DevComponents.DotNetBar.DockSite
        Me.barRightDockSite = New DevComponents.DotNetBar.DockSite
        Me.barTopDockSite = New DevComponents.DotNetBar.DockSite
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.riBControl_Main = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Pipeline_DataCenter = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Pipeline_Mailbox_Open = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Mailbox_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Pipeline_Fill = New DevComponents.DotNetBar.RibbonBar
        Me.ribbonBar3 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Pipeline_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Save_File = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Save_PDA = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Save_Mailbox1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_SaveAs = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Close = New DevComponents.DotNetBar.ButtonItem
        Me.itemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.itemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Pipeline_New = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Open = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Open_PDA = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Open_Outlook = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Open_Mailbox = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Pipeline_Archive = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer18 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Pipeline_Pocket_Open = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Pocket_Save = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Pipeline_Combine = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Pipeline_Win_Horizontal = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Win_Cascade = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Pipeline_Win_Vertical = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Pipeline_Win_CloseAll = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar19 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer30 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Help_Contents = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer31 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Help_Index = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer32 = New DevComponents.DotNetBar.ItemContainer
        Me.txt_Help_Search = New DevComponents.DotNetBar.TextBoxItem
        Me.rbtn_Help_Search = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar16 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Help_License = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar18 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer33 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Help_About = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.lblVersion = New DevComponents.DotNetBar.LabelItem
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.rib_Tools_Fill = New DevComponents.DotNetBar.RibbonBar
        Me.rib_Tools_Template = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Tools_Template_Standard = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer11 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_Template_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Template_B2b = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Template_B2B_Profit = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Template_B2c = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Template_RealEstate = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Template_Consulting = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer23 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_Template_B2b_1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Template_B2c_1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Template_RealEstate_1 = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Tools_Columns = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_ColumnSelect = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem25 = New DevComponents.DotNetBar.LabelItem
        Me.rdbtn_Tools_Col_Data_Show = New DevComponents.DotNetBar.ButtonItem
        Me.rdbtn_Tools_Col_Data_Hide = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem26 = New DevComponents.DotNetBar.LabelItem
        Me.rdbtn_Tools_Col_Prop_Show = New DevComponents.DotNetBar.ButtonItem
        Me.rdbtn_Tools_Col_Prop_Hide = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem27 = New DevComponents.DotNetBar.LabelItem
        Me.rdbtn_Tools_Col_ShowAll = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer16 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_Col_Probability = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Col_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Col_Month_Rev_Probability = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Col_Month_BookDate_Rev_Probability = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Col_Sales = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Col_Sales_Revenue = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Col_Sales_Status = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Tools_Categories = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer12 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_Cat_Select = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Cat_Reset = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer13 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_Cat_Dashboard = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Cat_Pipeline = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Cat_Sales = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer14 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_Cat_Week = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Cat_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Cat_Quarter = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer15 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_Cat_Status = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Cat_Stage = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Cat_Probability = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Tools_DataCenter = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Tools_DataCenter = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer29 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Tools_DataCenter_Mailbox_Open = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_DataCenter_Mailbox_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Tools_Config = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Tools_Config_Options = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Tools_Config_ShowDashboard = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar10 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem15 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Executive_Revenue = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_Revenue_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_BigDeals = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem14 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Executive_WinLoss_MTD = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_WinLoss_QTD = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_WinLoss_LastMonth = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_WinLoss_LastQtr = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem16 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Executive_PastDue = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_Close = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_SalesCycle = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_Active_Age = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Executive_Close_Days = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem17 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Executive_Advantage = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar11 = New DevComponents.DotNetBar.RibbonBar
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem19 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Forecast_Revenue = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Forecast_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Forecast_Timing = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem18 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Forecast_Bar = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Forecast_Pie = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Forecast_Radar = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer17 = New DevComponents.DotNetBar.ItemContainer
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem13 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Revenue_Projection = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Revenue_Project_Month = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem10 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Revenue_Bar = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Revenue_Pie = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Revenue_Radar = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem11 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Revenue_WinLoss_MTD = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Revenue_WinLoss_QTD = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem12 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Revenue_WinLoss_Last_QTR = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Revenue_WinLoss_Last_Month = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer19 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Reports_Deals = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Deals_Overview = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Deals_BigDeals = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem8 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Deals_Active = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Deals_Close = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Deals_PastDue = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem9 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Reports_Deals_DealSheets = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Deals_Contacts = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Deals_Journal = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer21 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Reports_Analysis_Summary_Top = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer43 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Reports_Analysis_SummaryAnalysis = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Analysis_SalesCycle = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Analysis_Winning = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer42 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Reports_Analysis_Advantage = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Analysis_Selling = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Analysis_Selling_Competitors = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer34 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Reports_Analysis_Offering = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Reports_Analysis_OfferingCompetitors = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel7 = New DevComponents.DotNetBar.RibbonPanel
        Me.rib_Filter_Refresh = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Filter_Refresh = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Filter_Dates = New DevComponents.DotNetBar.RibbonBar
        Me.dateEnd = New System.Windows.Forms.DateTimePicker
        Me.dateBegin = New System.Windows.Forms.DateTimePicker
        Me.ItemContainer28 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Opp_Dates_All = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem20 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Opp_Dates_This_Week = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_This_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_This_Quarter = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_Last_Week = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_Last_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_Last_Quarter = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem21 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Opp_Dates_Next_7 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_Next_30 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_Last_7 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_Last_30 = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem22 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Opp_Dates_This_FY_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_This_FY_Quarter = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_Last_FY_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Dates_Last_FY_Quarter = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer26 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer27 = New DevComponents.DotNetBar.ItemContainer
        Me.lblDateRange = New DevComponents.DotNetBar.LabelItem
        Me.rib_Filter_Fields = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Filter_Search = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer35 = New DevComponents.DotNetBar.ItemContainer
        Me.Search = New DevComponents.DotNetBar.TextBoxItem
        Me.ItemContainer36 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Filter_Edit = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Filter_No_Filter = New DevComponents.DotNetBar.ButtonItem
        Me.rib_FilterStatus = New DevComponents.DotNetBar.RibbonBar
        Me.chkStatusPostponed = New System.Windows.Forms.CheckBox
        Me.chkStatusLost = New System.Windows.Forms.CheckBox
        Me.chkStatusWon = New System.Windows.Forms.CheckBox
        Me.chkStatusContract = New System.Windows.Forms.CheckBox
        Me.chkStatusEngaged = New System.Windows.Forms.CheckBox
        Me.chkStatusUnknown = New System.Windows.Forms.CheckBox
        Me.rbtn_Opp_Status_SelectAll = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Status_Select_Active = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel8 = New DevComponents.DotNetBar.RibbonPanel
        Me.rib_Action_Timeline = New DevComponents.DotNetBar.RibbonBar
        Me.rib_Action_Update_Journal = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Action_Update_Journal = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Update_Journal1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Update_Journal2 = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Action_Update = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer40 = New DevComponents.DotNetBar.ItemContainer
        Me.cbo_Action_Field_List = New DevComponents.DotNetBar.ComboBoxItem
        Me.ItemContainer41 = New DevComponents.DotNetBar.ItemContainer
        Me.txt_Action_Update_Value = New DevComponents.DotNetBar.TextBoxItem
        Me.rbtn_Action_Edit_Value = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Updated_Selected = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar14 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer38 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Communicate_Email = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem23 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Action_Communicate_Email_Journal = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Communicate_Email_Bcc = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem24 = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Action_Communicate_Outlook = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Communicate_Outlook_Bcc = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer39 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Communicate_Mailmerge = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Communicate_MailMerge_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Communicate_Mailmerge_Copy = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar21 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Action_Opp_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Opp_Archive = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.rib_Opp_Show = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer37 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Opp_Filter_Show_All = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Filter_Show_Selected = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Filter_Hide_Selected = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Opp_Columns = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer24 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Opp_Col_Probability = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Col_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Col_Month_Rev_Prob = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Col_Month_Book_Rev_Prob = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Col_Sales = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Col_Sales_Rev = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Col_Sales_Status = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Opp_Categories = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Opp_Cat_Dashboard = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Cat_Pipeline = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Cat_Sales = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Opp_Cat_BookingMonth = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Cat_Stage = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Cat_Probability = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar13 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Opp_New = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Edit = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Archive = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar12 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer20 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Opp_Paste = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Cut_1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Copy_1 = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Clipboard_Mailmerge = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer22 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Opp_Cut = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Opp_Copy = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.rbtn_File = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Create = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_OpenFrom = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Open_File = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Open_Pocket = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Open_Outlook = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Open_Mailbox = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_SaveTo = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Save_File = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Save_Pocket = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Save_Mailbox = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_SaveAs = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Close = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.btn_File_Import_Export = New DevComponents.DotNetBar.ButtonItem
        Me.btn_File_Import = New DevComponents.DotNetBar.ButtonItem
        Me.btn_File_Export = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_OpenArchive = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Exit = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_New = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Outlook = New DevComponents.DotNetBar.ButtonItem
        Me.ribOpportunities = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem2 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.ribPipeline = New DevComponents.DotNetBar.RibbonTabItem
        Me.ribReports = New DevComponents.DotNetBar.RibbonTabItem
        Me.ribTools = New DevComponents.DotNetBar.RibbonTabItem
        Me.ribHelp = New DevComponents.DotNetBar.RibbonTabItem
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
        Me.RibbonTabItem4 = New DevComponents.DotNetBar.RibbonTabItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.openFile_Import = New System.Windows.Forms.OpenFileDialog
        Me.rbtn_Action_Timeline = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar15 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar17 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar20 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar22 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar23 = New DevComponents.DotNetBar.RibbonBar
        Me.riBControl_Main.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.RibbonPanel6.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel5.SuspendLayout()
        Me.RibbonPanel7.SuspendLayout()
        Me.rib_Filter_Dates.SuspendLayout()
        Me.rib_FilterStatus.SuspendLayout()
        Me.RibbonPanel8.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPipelineWindowCascade
        '
        Me.btnPipelineWindowCascade.Name = "btnPipelineWindowCascade"
        Me.btnPipelineWindowCascade.Text = "Cascade"
        '
        'btnPipelineWindowTileHorizontal
        '
        Me.btnPipelineWindowTileHorizontal.Name = "btnPipelineWindowTileHorizontal"
        Me.btnPipelineWindowTileHorizontal.Text = "Tile horizontally"
        '
        'btnPipelineWindowTileVertical
        '
        Me.btnPipelineWindowTileVertical.Name = "btnPipelineWindowTileVertical"
        Me.btnPipelineWindowTileVertical.Text = "Tile vertically"
        '
        'btnPipelineWindowCloseAll
        '
        Me.btnPipelineWindowCloseAll.Name = "btnPipelineWindowCloseAll"
        Me.btnPipelineWindowCloseAll.Text = "Close All"
        '
        'btnSupportWebsite
        '
        Me.btnSupportWebsite.Name = "btnSupportWebsite"
        Me.btnSupportWebsite.Text = "Visit the online support website"
        '
        'btnSupportFAQWebsite
        '
        Me.btnSupportFAQWebsite.Name = "btnSupportFAQWebsite"
        Me.btnSupportFAQWebsite.Text = "Browse frequently asked questions"
        '
        'btnSupportViaEmail
        '
        Me.btnSupportViaEmail.Name = "btnSupportViaEmail"
        Me.btnSupportViaEmail.Text = "Ask a question via email"
        '
        'btnOurWebsite
        '
        Me.btnOurWebsite.Name = "btnOurWebsite"
        Me.btnOurWebsite.Text = "Contoso Traders"
        '
        'btnTemplateAuthorWebsite
        '
        Me.btnTemplateAuthorWebsite.Name = "btnTemplateAuthorWebsite"
        Me.btnTemplateAuthorWebsite.Text = "Template Author"
        '
        'barMgr
        '
        Me.barMgr.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.barMgr.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.barMgr.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.barMgr.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.barMgr.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.barMgr.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.barMgr.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.barMgr.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.barMgr.BottomDockSite = Me.barBottomDockSite
        Me.barMgr.ColorScheme.BarCaptionBackground = System.Drawing.SystemColors.ActiveCaption
        Me.barMgr.ColorScheme.BarCaptionInactiveBackground = System.Drawing.SystemColors.ActiveCaption
        Me.barMgr.ColorScheme.BarDockedBorder = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.barMgr.ColorScheme.BarFloatingBorder = System.Drawing.SystemColors.ActiveCaption
        Me.barMgr.ColorScheme.BarPopupBorder = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.barMgr.ColorScheme.BarStripeColor = System.Drawing.Color.Empty
        Me.barMgr.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.barMgr.ColorScheme.ItemHotBackground = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.barMgr.ColorScheme.ItemHotBackground2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.barMgr.ColorScheme.ItemHotBorder = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barMgr.ColorScheme.ItemHotText = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barMgr.ColorScheme.ItemPressedBackground = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.barMgr.ColorScheme.ItemText = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barMgr.ColorScheme.MenuBackground = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.barMgr.ColorScheme.MenuBackground2 = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.barMgr.ColorScheme.MenuBarBackground = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.barMgr.ColorScheme.MenuBarBackground2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barMgr.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barMgr.ColorScheme.MenuSide2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.barMgr.DefinitionName = "mainForm.barMgr.xml"
        Me.barMgr.DockingHintsEnabled = False
        Me.barMgr.LeftDockSite = Me.barLeftDockSite
        Me.barMgr.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.barMgr.MenuDropShadow = DevComponents.DotNetBar.eMenuDropShadow.Show
        Me.barMgr.ParentForm = Me
        Me.barMgr.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.Fade
        Me.barMgr.RightDockSite = Me.barRightDockSite
        Me.barMgr.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.barMgr.ThemeAware = True
        Me.barMgr.TopDockSite = Me.barTopDockSite
        '
        'barBottomDockSite
        '
        Me.barBottomDockSite.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.barBottomDockSite.BackgroundImageAlpha = CType(255, Byte)
        Me.barBottomDockSite.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.barBottomDockSite.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barBottomDockSite.DocumentDockContainer = Nothing
        Me.barBottomDockSite.Location = New System.Drawing.Point(0, 521)
        Me.barBottomDockSite.Name = "barBottomDockSite"
        Me.barBottomDockSite.NeedsLayout = False
        Me.barBottomDockSite.Size = New System.Drawing.Size(792, 141)
        Me.barBottomDockSite.TabIndex = 11
        Me.barBottomDockSite.TabStop = False
        '
        'barLeftDockSite
        '
        Me.barLeftDockSite.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.barLeftDockSite.BackgroundImageAlpha = CType(255, Byte)
        Me.barLeftDockSite.Dock = System.Windows.Forms.DockStyle.Left
        Me.barLeftDockSite.DocumentDockContainer = Nothing
        Me.barLeftDockSite.Location = New System.Drawing.Point(0, 0)
        Me.barLeftDockSite.Name = "barLeftDockSite"
        Me.barLeftDockSite.NeedsLayout = False
        Me.barLeftDockSite.Size = New System.Drawing.Size(0, 662)
        Me.barLeftDockSite.TabIndex = 8
        Me.barLeftDockSite.TabStop = False
        '
        'barRightDockSite
        '
        Me.barRightDockSite.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.barRightDockSite.BackgroundImageAlpha = CType(255, Byte)
        Me.barRightDockSite.Dock = System.Windows.Forms.DockStyle.Right
        Me.barRightDockSite.DocumentDockContainer = Nothing
        Me.barRightDockSite.Location = New System.Drawing.Point(792, 25)
        Me.barRightDockSite.Name = "barRightDockSite"
        Me.barRightDockSite.NeedsLayout = False
        Me.barRightDockSite.Size = New System.Drawing.Size(0, 496)
        Me.barRightDockSite.TabIndex = 8
        Me.barRightDockSite.TabStop = False
        '
        'barTopDockSite
        '
        Me.barTopDockSite.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.barTopDockSite.BackgroundImageAlpha = CType(255, Byte)
        Me.barTopDockSite.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.barTopDockSite.Dock = System.Windows.Forms.DockStyle.Top
        Me.barTopDockSite.DocumentDockContainer = Nothing
        Me.barTopDockSite.Location = New System.Drawing.Point(0, 0)
        Me.barTopDockSite.Name = "barTopDockSite"
        Me.barTopDockSite.NeedsLayout = False
        Me.barTopDockSite.Size = New System.Drawing.Size(792, 25)
        Me.barTopDockSite.TabIndex = 10
        Me.barTopDockSite.TabStop = False
        '
        'riBControl_Main
        '
        Me.riBControl_Main.BackColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.riBControl_Main.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.riBControl_Main.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.riBControl_Main.Controls.Add(Me.RibbonPanel6)
        Me.riBControl_Main.Controls.Add(Me.RibbonPanel3)
        Me.riBControl_Main.Controls.Add(Me.RibbonPanel5)
        Me.riBControl_Main.Controls.Add(Me.RibbonPanel2)
        Me.riBControl_Main.Controls.Add(Me.RibbonPanel7)
        Me.riBControl_Main.Controls.Add(Me.RibbonPanel8)
        Me.riBControl_Main.Controls.Add(Me.RibbonPanel1)
        Me.riBControl_Main.Controls.Add(Me.RibbonPanel4)
        Me.riBControl_Main.Dock = System.Windows.Forms.DockStyle.Top
        Me.riBControl_Main.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riBControl_Main.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File, Me.rbtn_New, Me.rbtn_Save, Me.rbtn_Outlook, Me.ribOpportunities, Me.RibbonTabItem2, Me.RibbonTabItem1, Me.ribPipeline, Me.ribReports, Me.ribTools, Me.ribHelp})
        Me.riBControl_Main.Location = New System.Drawing.Point(0, 25)
        Me.riBControl_Main.Name = "riBControl_Main"
        Me.riBControl_Main.Size = New System.Drawing.Size(792, 115)
        Me.riBControl_Main.TabGroupHeight = 14
        Me.riBControl_Main.TabIndex = 0
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel2.Controls.Add(Me.rib_Pipeline_Fill)
        Me.RibbonPanel2.Controls.Add(Me.ribbonBar3)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar7)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar6)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 22)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Size = New System.Drawing.Size(792, 93)
        Me.RibbonPanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonPanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonPanel2.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonPanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonPanel2.Style.GradientAngle = 90
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        '
        'RibbonBar4
        '
        Me.RibbonBar4.AntiAlias = True
        Me.RibbonBar4.AutoOverflowEnabled = True
        Me.RibbonBar4.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar4.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar4.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar4.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar4.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar4.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar4.DialogLauncherVisible = True
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_DataCenter, Me.ItemContainer4})
        Me.RibbonBar4.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar4.Location = New System.Drawing.Point(432, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(144, 93)
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar4.TabIndex = 3
        Me.RibbonBar4.Text = "Post Office"
        Me.RibbonBar4.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar4.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar4.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar4.TitleStyle.PaddingBottom = 2
        Me.RibbonBar4.TitleStyle.PaddingLeft = 2
        Me.RibbonBar4.TitleStyle.PaddingRight = 2
        Me.RibbonBar4.TitleStyle.PaddingTop = 3
        Me.RibbonBar4.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar4.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar4.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar4.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar4.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'rbtn_Pipeline_DataCenter
        '
        Me.rbtn_Pipeline_DataCenter.Image = CType(resources.GetObject("rbtn_Pipeline_DataCenter.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_DataCenter.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Pipeline_DataCenter.Name = "rbtn_Pipeline_DataCenter"
        Me.rbtn_Pipeline_DataCenter.Text = "Data Center"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Mailbox_Open, Me.rbtn_Pipeline_Mailbox_Save})
        '
        'rbtn_Pipeline_Mailbox_Open
        '
        Me.rbtn_Pipeline_Mailbox_Open.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Mailbox_Open.Image = CType(resources.GetObject("rbtn_Pipeline_Mailbox_Open.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Mailbox_Open.Name = "rbtn_Pipeline_Mailbox_Open"
        Me.rbtn_Pipeline_Mailbox_Open.Text = "Open"
        '
        'rbtn_Pipeline_Mailbox_Save
        '
        Me.rbtn_Pipeline_Mailbox_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Mailbox_Save.Image = CType(resources.GetObject("rbtn_Pipeline_Mailbox_Save.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Mailbox_Save.Name = "rbtn_Pipeline_Mailbox_Save"
        Me.rbtn_Pipeline_Mailbox_Save.Text = "Save"
        '
        'rib_Pipeline_Fill
        '
        Me.rib_Pipeline_Fill.AntiAlias = True
        Me.rib_Pipeline_Fill.AutoOverflowEnabled = True
        Me.rib_Pipeline_Fill.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Pipeline_Fill.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Pipeline_Fill.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Pipeline_Fill.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Pipeline_Fill.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Pipeline_Fill.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Pipeline_Fill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rib_Pipeline_Fill.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.rib_Pipeline_Fill.Location = New System.Drawing.Point(432, 0)
        Me.rib_Pipeline_Fill.Name = "rib_Pipeline_Fill"
        Me.rib_Pipeline_Fill.Size = New System.Drawing.Size(360, 93)
        Me.rib_Pipeline_Fill.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Pipeline_Fill.TabIndex = 8
        Me.rib_Pipeline_Fill.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Pipeline_Fill.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Pipeline_Fill.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Pipeline_Fill.TitleStyle.PaddingBottom = 2
        Me.rib_Pipeline_Fill.TitleStyle.PaddingLeft = 2
        Me.rib_Pipeline_Fill.TitleStyle.PaddingRight = 2
        Me.rib_Pipeline_Fill.TitleStyle.PaddingTop = 3
        Me.rib_Pipeline_Fill.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Pipeline_Fill.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Pipeline_Fill.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.rib_Pipeline_Fill.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Pipeline_Fill.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ribbonBar3
        '
        Me.ribbonBar3.AntiAlias = True
        Me.ribbonBar3.AutoOverflowEnabled = True
        Me.ribbonBar3.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ribbonBar3.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ribbonBar3.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.ribbonBar3.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ribbonBar3.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ribbonBar3.BackgroundStyle.BackColorGradientAngle = 90
        Me.ribbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.ribbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5, Me.itemContainer6})
        Me.ribbonBar3.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.ribbonBar3.Location = New System.Drawing.Point(264, 0)
        Me.ribbonBar3.Name = "ribbonBar3"
        Me.ribbonBar3.Size = New System.Drawing.Size(168, 93)
        Me.ribbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ribbonBar3.TabIndex = 4
        Me.ribbonBar3.Text = "File"
        Me.ribbonBar3.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ribbonBar3.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ribbonBar3.TitleStyle.BackColorGradientAngle = 90
        Me.ribbonBar3.TitleStyle.PaddingBottom = 2
        Me.ribbonBar3.TitleStyle.PaddingLeft = 2
        Me.ribbonBar3.TitleStyle.PaddingRight = 2
        Me.ribbonBar3.TitleStyle.PaddingTop = 3
        Me.ribbonBar3.TitleStyle.TextColor = System.Drawing.Color.White
        Me.ribbonBar3.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.ribbonBar3.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.ribbonBar3.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.ribbonBar3.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer5
        '
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Save, Me.rbtn_Pipeline_Close})
        '
        'rbtn_Pipeline_Save
        '
        Me.rbtn_Pipeline_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Save.Image = CType(resources.GetObject("rbtn_Pipeline_Save.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Save.Name = "rbtn_Pipeline_Save"
        Me.rbtn_Pipeline_Save.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.Fade
        Me.rbtn_Pipeline_Save.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Save_File, Me.rbtn_Pipeline_Save_PDA, Me.rbtn_Pipeline_Save_Mailbox1, Me.rbtn_Pipeline_SaveAs})
        Me.rbtn_Pipeline_Save.Text = "Save"
        '
        'rbtn_Pipeline_Save_File
        '
        Me.rbtn_Pipeline_Save_File.Image = CType(resources.GetObject("rbtn_Pipeline_Save_File.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Save_File.Name = "rbtn_Pipeline_Save_File"
        Me.rbtn_Pipeline_Save_File.Text = "Save To <strong>File</strong>"
        '
        'rbtn_Pipeline_Save_PDA
        '
        Me.rbtn_Pipeline_Save_PDA.Image = CType(resources.GetObject("rbtn_Pipeline_Save_PDA.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Save_PDA.Name = "rbtn_Pipeline_Save_PDA"
        Me.rbtn_Pipeline_Save_PDA.Text = "Save To <strong>Pocket PC</strong>"
        '
        'rbtn_Pipeline_Save_Mailbox1
        '
        Me.rbtn_Pipeline_Save_Mailbox1.Image = CType(resources.GetObject("rbtn_Pipeline_Save_Mailbox1.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Save_Mailbox1.Name = "rbtn_Pipeline_Save_Mailbox1"
        Me.rbtn_Pipeline_Save_Mailbox1.Text = "Save To <strong>Mailbox</strong>"
        '
        'rbtn_Pipeline_SaveAs
        '
        Me.rbtn_Pipeline_SaveAs.BeginGroup = True
        Me.rbtn_Pipeline_SaveAs.Image = CType(resources.GetObject("rbtn_Pipeline_SaveAs.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_SaveAs.Name = "rbtn_Pipeline_SaveAs"
        Me.rbtn_Pipeline_SaveAs.Text = "Save As..."
        '
        'rbtn_Pipeline_Close
        '
        Me.rbtn_Pipeline_Close.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Close.Image = CType(resources.GetObject("rbtn_Pipeline_Close.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Close.Name = "rbtn_Pipeline_Close"
        Me.rbtn_Pipeline_Close.Text = "Close"
        '
        'itemContainer6
        '
        Me.itemContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.itemContainer6.Name = "itemContainer6"
        Me.itemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemContainer7, Me.rbtn_Pipeline_Open, Me.rbtn_Pipeline_Delete})
        '
        'itemContainer7
        '
        Me.itemContainer7.Name = "itemContainer7"
        Me.itemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_New})
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
