Partial Class formMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rbtn_Filter_No_Filter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Filter_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Search As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer8 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Opp_Cat_Dashboard As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Cat_Pipeline As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Cat_Sales As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Cat_BookingMonth As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Cat_Stage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Cat_Probability As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rib_Filter_Dates As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rib_Opp_Categories As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rib_Opp_Columns As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer24 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Opp_Col_Probability As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Col_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Col_Month_Rev_Prob As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Col_Month_Book_Rev_Prob As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Col_Sales As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Col_Sales_Rev As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Col_Sales_Status As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer23 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Tools_Template_RealEstate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Template_B2b_1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Template_B2c_1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Template_RealEstate_1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Outlook As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_File_Export As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Tools_Template_B2B_Profit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rib_Filter_Refresh As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Filter_Refresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rib_Opp_Show As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer37 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Opp_Filter_Show_All As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Filter_Show_Selected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Opp_Filter_Hide_Selected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem2 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel8 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar14 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer38 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer39 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RibbonBar21 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents cbo_Action_Field_List As DevComponents.DotNetBar.ComboBoxItem
End Class
