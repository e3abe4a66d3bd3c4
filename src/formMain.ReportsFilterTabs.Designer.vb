Imports DevComponents.DotNetBar
Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formMain))
        '
        'LabelItem12
        '
        Me.LabelItem12.DividerStyle = False
        Me.LabelItem12.Font = Nothing
        Me.LabelItem12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem12.Name = "LabelItem12"
        Me.LabelItem12.PaddingBottom = 1
        Me.LabelItem12.PaddingLeft = 0
        Me.LabelItem12.PaddingRight = 0
        Me.LabelItem12.PaddingTop = 1
        Me.LabelItem12.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem12.Text = "Past Wins and Losses"
        Me.LabelItem12.TextAlignment = StringAlignment.Near
        Me.LabelItem12.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Reports_Revenue_WinLoss_Last_QTR
        '
        Me.rbtn_Reports_Revenue_WinLoss_Last_QTR.Image = CType(resources.GetObject("rbtn_Reports_Revenue_WinLoss_Last_QTR.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Revenue_WinLoss_Last_QTR.Name = "rbtn_Reports_Revenue_WinLoss_Last_QTR"
        Me.rbtn_Reports_Revenue_WinLoss_Last_QTR.Text = "What are my Wins and Losses (Last Quarter)?"
        '
        'rbtn_Reports_Revenue_WinLoss_Last_Month
        '
        Me.rbtn_Reports_Revenue_WinLoss_Last_Month.Image = CType(resources.GetObject("rbtn_Reports_Revenue_WinLoss_Last_Month.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Revenue_WinLoss_Last_Month.Name = "rbtn_Reports_Revenue_WinLoss_Last_Month"
        Me.rbtn_Reports_Revenue_WinLoss_Last_Month.Text = "What are my Wins and Losses (Last Month)?"
        '
        'RibbonBar8
        '
        Me.RibbonBar8.AntiAlias = True
        Me.RibbonBar8.AutoOverflowEnabled = True
        Me.RibbonBar8.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar8.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar8.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar8.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar8.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar8.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar8.BackgroundStyle.MarginLeft = 1
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer19})
        Me.RibbonBar8.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar8.Location = New System.Drawing.Point(88, 0)
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Size = New System.Drawing.Size(88, 93)
        Me.RibbonBar8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar8.TabIndex = 1
        Me.RibbonBar8.Text = "Deals"
        Me.RibbonBar8.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar8.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar8.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar8.TitleStyle.MarginRight = 1
        Me.RibbonBar8.TitleStyle.PaddingBottom = 2
        Me.RibbonBar8.TitleStyle.PaddingLeft = 2
        Me.RibbonBar8.TitleStyle.PaddingRight = 2
        Me.RibbonBar8.TitleStyle.PaddingTop = 3
        Me.RibbonBar8.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar8.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar8.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar8.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar8.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer19
        '
        Me.ItemContainer19.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer19.Name = "ItemContainer19"
        Me.ItemContainer19.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Reports_Deals})
        '
        'rbtn_Reports_Deals
        '
        Me.rbtn_Reports_Deals.AutoExpandOnClick = True
        Me.rbtn_Reports_Deals.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Deals.Image = CType(resources.GetObject("rbtn_Reports_Deals.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Reports_Deals.Name = "rbtn_Reports_Deals"
        Me.rbtn_Reports_Deals.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.Slide
        Me.rbtn_Reports_Deals.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem7, Me.rbtn_Reports_Deals_Overview, Me.rbtn_Reports_Deals_BigDeals, Me.LabelItem8, Me.rbtn_Reports_Deals_Active, Me.rbtn_Reports_Deals_Close, Me.rbtn_Reports_Deals_PastDue, Me.LabelItem9, Me.rbtn_Reports_Deals_DealSheets, Me.rbtn_Reports_Deals_Contacts, Me.rbtn_Reports_Deals_Journal})
        '
        'LabelItem7
        '
        Me.LabelItem7.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem7.BeginGroup = True
        Me.LabelItem7.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem7.DividerStyle = False
        Me.LabelItem7.Font = Nothing
        Me.LabelItem7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem7.Name = "LabelItem7"
        Me.LabelItem7.PaddingBottom = 1
        Me.LabelItem7.PaddingLeft = 0
        Me.LabelItem7.PaddingRight = 0
        Me.LabelItem7.PaddingTop = 1
        Me.LabelItem7.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem7.Text = "Deals"
        Me.LabelItem7.TextAlignment = StringAlignment.Near
        Me.LabelItem7.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Reports_Deals_Overview
        '
        Me.rbtn_Reports_Deals_Overview.BeginGroup = True
        Me.rbtn_Reports_Deals_Overview.Image = CType(resources.GetObject("rbtn_Reports_Deals_Overview.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals_Overview.Name = "rbtn_Reports_Deals_Overview"
        Me.rbtn_Reports_Deals_Overview.Text = "What is an overview of my Opportunities?"
        '
        'rbtn_Reports_Deals_BigDeals
        '
        Me.rbtn_Reports_Deals_BigDeals.Image = CType(resources.GetObject("rbtn_Reports_Deals_BigDeals.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals_BigDeals.Name = "rbtn_Reports_Deals_BigDeals"
        Me.rbtn_Reports_Deals_BigDeals.Text = "What are the 'Big Deals' I am working on?"
        '
        'LabelItem8
        '
        Me.LabelItem8.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem8.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem8.DividerStyle = False
        Me.LabelItem8.Font = Nothing
        Me.LabelItem8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem8.Name = "LabelItem8"
        Me.LabelItem8.PaddingBottom = 1
        Me.LabelItem8.PaddingLeft = 0
        Me.LabelItem8.PaddingRight = 0
        Me.LabelItem8.PaddingTop = 1
        Me.LabelItem8.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem8.Text = "Timing"
        Me.LabelItem8.TextAlignment = StringAlignment.Near
        Me.LabelItem8.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Reports_Deals_Active
        '
        Me.rbtn_Reports_Deals_Active.Image = CType(resources.GetObject("rbtn_Reports_Deals_Active.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals_Active.Name = "rbtn_Reports_Deals_Active"
        Me.rbtn_Reports_Deals_Active.Text = "How old are my active deals?"
        '
        'rbtn_Reports_Deals_Close
        '
        Me.rbtn_Reports_Deals_Close.Image = CType(resources.GetObject("rbtn_Reports_Deals_Close.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals_Close.Name = "rbtn_Reports_Deals_Close"
        Me.rbtn_Reports_Deals_Close.Text = "When are my deals going to close?"
        '
        'rbtn_Reports_Deals_PastDue
        '
        Me.rbtn_Reports_Deals_PastDue.Image = CType(resources.GetObject("rbtn_Reports_Deals_PastDue.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals_PastDue.Name = "rbtn_Reports_Deals_PastDue"
        Me.rbtn_Reports_Deals_PastDue.Text = "Which of my Opportunities are Past Due?"
        '
        'LabelItem9
        '
        Me.LabelItem9.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem9.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem9.DividerStyle = False
        Me.LabelItem9.Font = Nothing
        Me.LabelItem9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem9.Name = "LabelItem9"
        Me.LabelItem9.PaddingBottom = 1
        Me.LabelItem9.PaddingLeft = 0
        Me.LabelItem9.PaddingRight = 0
        Me.LabelItem9.PaddingTop = 1
        Me.LabelItem9.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem9.Text = "Contacts and Activities"
        Me.LabelItem9.TextAlignment = StringAlignment.Near
        Me.LabelItem9.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Reports_Deals_DealSheets
        '
        Me.rbtn_Reports_Deals_DealSheets.Image = CType(resources.GetObject("rbtn_Reports_Deals_DealSheets.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals_DealSheets.Name = "rbtn_Reports_Deals_DealSheets"
        Me.rbtn_Reports_Deals_DealSheets.Text = "What are my Deal Sheets?"
        '
        'rbtn_Reports_Deals_Contacts
        '
        Me.rbtn_Reports_Deals_Contacts.Image = CType(resources.GetObject("rbtn_Reports_Deals_Contacts.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals_Contacts.Name = "rbtn_Reports_Deals_Contacts"
        Me.rbtn_Reports_Deals_Contacts.Text = "Who are the Contacts on my deals?"
        '
        'rbtn_Reports_Deals_Journal
        '
        Me.rbtn_Reports_Deals_Journal.Image = CType(resources.GetObject("rbtn_Reports_Deals_Journal.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Deals_Journal.Name = "rbtn_Reports_Deals_Journal"
        Me.rbtn_Reports_Deals_Journal.Text = "What is the Journal activity on my deals?"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AntiAlias = True
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar2.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar2.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar2.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar2.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar2.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar2.BackgroundStyle.MarginLeft = 1
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer21})
        Me.RibbonBar2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(88, 93)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar2.TabIndex = 0
        Me.RibbonBar2.Text = "Analysis"
        Me.RibbonBar2.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar2.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar2.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar2.TitleStyle.MarginRight = 1
        Me.RibbonBar2.TitleStyle.PaddingBottom = 2
        Me.RibbonBar2.TitleStyle.PaddingLeft = 2
        Me.RibbonBar2.TitleStyle.PaddingRight = 2
        Me.RibbonBar2.TitleStyle.PaddingTop = 3
        Me.RibbonBar2.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar2.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar2.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar2.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar2.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer21
        '
        Me.ItemContainer21.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer21.Name = "ItemContainer21"
        Me.ItemContainer21.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Reports_Analysis_Summary_Top})
        '
        'rbtn_Reports_Analysis_Summary_Top
        '
        Me.rbtn_Reports_Analysis_Summary_Top.AutoExpandOnClick = True
        Me.rbtn_Reports_Analysis_Summary_Top.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_Summary_Top.Image = CType(resources.GetObject("rbtn_Reports_Analysis_Summary_Top.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_Summary_Top.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Reports_Analysis_Summary_Top.Name = "rbtn_Reports_Analysis_Summary_Top"
        Me.rbtn_Reports_Analysis_Summary_Top.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.Slide
        Me.rbtn_Reports_Analysis_Summary_Top.PopupWidth = 50
        Me.rbtn_Reports_Analysis_Summary_Top.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem4, Me.ItemContainer43, Me.LabelItem6, Me.ItemContainer42, Me.LabelItem5, Me.ItemContainer34})
        Me.rbtn_Reports_Analysis_Summary_Top.SubItemsExpandWidth = 8
        '
        'LabelItem4
        '
        Me.LabelItem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem4.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem4.DividerStyle = False
        Me.LabelItem4.Font = Nothing
        Me.LabelItem4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.PaddingBottom = 1
        Me.LabelItem4.PaddingLeft = 0
        Me.LabelItem4.PaddingRight = 0
        Me.LabelItem4.PaddingTop = 1
        Me.LabelItem4.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem4.Text = "Analysis"
        Me.LabelItem4.TextAlignment = StringAlignment.Near
        Me.LabelItem4.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'ItemContainer43
        '
        Me.ItemContainer43.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer43.Name = "ItemContainer43"
        Me.ItemContainer43.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Reports_Analysis_SummaryAnalysis, Me.rbtn_Reports_Analysis_SalesCycle, Me.rbtn_Reports_Analysis_Winning})
        '
        'rbtn_Reports_Analysis_SummaryAnalysis
        '
        Me.rbtn_Reports_Analysis_SummaryAnalysis.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_SummaryAnalysis.Image = CType(resources.GetObject("rbtn_Reports_Analysis_SummaryAnalysis.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_SummaryAnalysis.Name = "rbtn_Reports_Analysis_SummaryAnalysis"
        Me.rbtn_Reports_Analysis_SummaryAnalysis.Text = "What is a summary of my Sales Analyses?"
        '
        'rbtn_Reports_Analysis_SalesCycle
        '
        Me.rbtn_Reports_Analysis_SalesCycle.BeginGroup = True
        Me.rbtn_Reports_Analysis_SalesCycle.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_SalesCycle.Image = CType(resources.GetObject("rbtn_Reports_Analysis_SalesCycle.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_SalesCycle.Name = "rbtn_Reports_Analysis_SalesCycle"
        Me.rbtn_Reports_Analysis_SalesCycle.Text = "What are my Sales Cycles?"
        '
        'rbtn_Reports_Analysis_Winning
        '
        Me.rbtn_Reports_Analysis_Winning.BeginGroup = True
        Me.rbtn_Reports_Analysis_Winning.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_Winning.Image = CType(resources.GetObject("rbtn_Reports_Analysis_Winning.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_Winning.Name = "rbtn_Reports_Analysis_Winning"
        Me.rbtn_Reports_Analysis_Winning.Text = "How are we winning... by solution or by sales?"
        '
        'LabelItem6
        '
        Me.LabelItem6.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem6.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem6.DividerStyle = False
        Me.LabelItem6.Font = Nothing
        Me.LabelItem6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem6.Name = "LabelItem6"
        Me.LabelItem6.PaddingBottom = 1
        Me.LabelItem6.PaddingLeft = 0
        Me.LabelItem6.PaddingRight = 0
        Me.LabelItem6.PaddingTop = 1
        Me.LabelItem6.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem6.Text = "Sales Impact"
        Me.LabelItem6.TextAlignment = StringAlignment.Near
        Me.LabelItem6.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'ItemContainer42
        '
        Me.ItemContainer42.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer42.Name = "ItemContainer42"
        Me.ItemContainer42.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Reports_Analysis_Advantage, Me.rbtn_Reports_Analysis_Selling, Me.rbtn_Reports_Analysis_Selling_Competitors})
        '
        'rbtn_Reports_Analysis_Advantage
        '
        Me.rbtn_Reports_Analysis_Advantage.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_Advantage.Image = CType(resources.GetObject("rbtn_Reports_Analysis_Advantage.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_Advantage.Name = "rbtn_Reports_Analysis_Advantage"
        Me.rbtn_Reports_Analysis_Advantage.Text = "Where do I have a sales advantage?"
        '
        'rbtn_Reports_Analysis_Selling
        '
        Me.rbtn_Reports_Analysis_Selling.BeginGroup = True
        Me.rbtn_Reports_Analysis_Selling.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_Selling.Image = CType(resources.GetObject("rbtn_Reports_Analysis_Selling.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_Selling.Name = "rbtn_Reports_Analysis_Selling"
        Me.rbtn_Reports_Analysis_Selling.Text = "How well are we selling?"
        '
        'rbtn_Reports_Analysis_Selling_Competitors
        '
        Me.rbtn_Reports_Analysis_Selling_Competitors.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_Selling_Competitors.Image = CType(resources.GetObject("rbtn_Reports_Analysis_Selling_Competitors.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_Selling_Competitors.Name = "rbtn_Reports_Analysis_Selling_Competitors"
        Me.rbtn_Reports_Analysis_Selling_Competitors.Text = "How well are we selling vs our competitors?"
        '
        'LabelItem5
        '
        Me.LabelItem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem5.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem5.DividerStyle = False
        Me.LabelItem5.Font = Nothing
        Me.LabelItem5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem5.Name = "LabelItem5"
        Me.LabelItem5.PaddingBottom = 1
        Me.LabelItem5.PaddingLeft = 0
        Me.LabelItem5.PaddingRight = 0
        Me.LabelItem5.PaddingTop = 1
        Me.LabelItem5.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem5.Text = "Solution Impact"
        Me.LabelItem5.TextAlignment = StringAlignment.Near
        Me.LabelItem5.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'ItemContainer34
        '
        Me.ItemContainer34.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer34.Name = "ItemContainer34"
        Me.ItemContainer34.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Reports_Analysis_Offering, Me.rbtn_Reports_Analysis_OfferingCompetitors})
        '
        'rbtn_Reports_Analysis_Offering
        '
        Me.rbtn_Reports_Analysis_Offering.BeginGroup = True
        Me.rbtn_Reports_Analysis_Offering.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_Offering.Image = CType(resources.GetObject("rbtn_Reports_Analysis_Offering.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_Offering.Name = "rbtn_Reports_Analysis_Offering"
        Me.rbtn_Reports_Analysis_Offering.Text = "How good is our offering?"
        '
        'rbtn_Reports_Analysis_OfferingCompetitors
        '
        Me.rbtn_Reports_Analysis_OfferingCompetitors.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Reports_Analysis_OfferingCompetitors.Image = CType(resources.GetObject("rbtn_Reports_Analysis_OfferingCompetitors.Image"), System.Drawing.Image)
        Me.rbtn_Reports_Analysis_OfferingCompetitors.Name = "rbtn_Reports_Analysis_OfferingCompetitors"
        Me.rbtn_Reports_Analysis_OfferingCompetitors.Text = "How good is our offering vs our competitors?"
        '
        'RibbonPanel7
        '
        Me.RibbonPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel7.Controls.Add(Me.RibbonBar20)
        Me.RibbonPanel7.Controls.Add(Me.rib_Filter_Refresh)
        Me.RibbonPanel7.Controls.Add(Me.rib_Filter_Dates)
        Me.RibbonPanel7.Controls.Add(Me.rib_Filter_Fields)
        Me.RibbonPanel7.Controls.Add(Me.rib_FilterStatus)
        Me.RibbonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel7.Location = New System.Drawing.Point(0, 22)
        Me.RibbonPanel7.Name = "RibbonPanel7"
        Me.RibbonPanel7.Size = New System.Drawing.Size(792, 93)
        Me.RibbonPanel7.Style.Alignment = StringAlignment.Center
        Me.RibbonPanel7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel7.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel7.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel7.Style.GradientAngle = 90
        Me.RibbonPanel7.TabIndex = 7
        Me.RibbonPanel7.Visible = False
        '
        'rib_Filter_Refresh
        '
        Me.rib_Filter_Refresh.AntiAlias = True
        Me.rib_Filter_Refresh.AutoOverflowEnabled = True
        Me.rib_Filter_Refresh.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Filter_Refresh.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Filter_Refresh.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Refresh.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Filter_Refresh.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Filter_Refresh.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Refresh.BackgroundStyle.MarginRight = 1
        Me.rib_Filter_Refresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Filter_Refresh.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Filter_Refresh})
        Me.rib_Filter_Refresh.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Filter_Refresh.Location = New System.Drawing.Point(704, 0)
        Me.rib_Filter_Refresh.Name = "rib_Filter_Refresh"
        Me.rib_Filter_Refresh.Size = New System.Drawing.Size(56, 93)
        Me.rib_Filter_Refresh.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Filter_Refresh.TabIndex = 7
        Me.rib_Filter_Refresh.Text = "Windows"
        Me.rib_Filter_Refresh.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Filter_Refresh.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Filter_Refresh.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Refresh.TitleStyle.MarginRight = 1
        Me.rib_Filter_Refresh.TitleStyle.PaddingBottom = 2
        Me.rib_Filter_Refresh.TitleStyle.PaddingLeft = 2
        Me.rib_Filter_Refresh.TitleStyle.PaddingRight = 2
        Me.rib_Filter_Refresh.TitleStyle.PaddingTop = 3
        Me.rib_Filter_Refresh.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Filter_Refresh.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Filter_Refresh.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.rib_Filter_Refresh.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Filter_Refresh.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'rbtn_Filter_Refresh
        '
        Me.rbtn_Filter_Refresh.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Refresh.Image = CType(resources.GetObject("rbtn_Filter_Refresh.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Refresh.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Filter_Refresh.Name = "rbtn_Filter_Refresh"
        Me.rbtn_Filter_Refresh.Text = "Refresh"
        '
        'rib_Filter_Dates
        '
        Me.rib_Filter_Dates.AntiAlias = True
        Me.rib_Filter_Dates.AutoOverflowEnabled = True
        Me.rib_Filter_Dates.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Filter_Dates.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Filter_Dates.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Dates.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Filter_Dates.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Filter_Dates.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Dates.BackgroundStyle.MarginRight = 1
        Me.rib_Filter_Dates.Controls.Add(Me.dateEnd)
        Me.rib_Filter_Dates.Controls.Add(Me.dateBegin)
        Me.rib_Filter_Dates.DialogLauncherVisible = True
        Me.rib_Filter_Dates.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Filter_Dates.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer28, Me.ItemContainer26, Me.ItemContainer27})
        Me.rib_Filter_Dates.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Filter_Dates.Location = New System.Drawing.Point(448, 0)
        Me.rib_Filter_Dates.Name = "rib_Filter_Dates"
        Me.rib_Filter_Dates.Size = New System.Drawing.Size(256, 93)
        Me.rib_Filter_Dates.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Filter_Dates.TabIndex = 5
        Me.rib_Filter_Dates.Text = "Filter By Date"
        Me.rib_Filter_Dates.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Filter_Dates.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Filter_Dates.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Dates.TitleStyle.MarginRight = 1
        Me.rib_Filter_Dates.TitleStyle.PaddingBottom = 2
        Me.rib_Filter_Dates.TitleStyle.PaddingLeft = 2
        Me.rib_Filter_Dates.TitleStyle.PaddingRight = 2
        Me.rib_Filter_Dates.TitleStyle.PaddingTop = 3
        Me.rib_Filter_Dates.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Filter_Dates.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Filter_Dates.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.rib_Filter_Dates.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Filter_Dates.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'dateEnd
        '
        Me.dateEnd.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dateEnd.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.dateEnd.CustomFormat = "dd/MMM/yyyy hh:mm tt"
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateEnd.Location = New System.Drawing.Point(96, 64)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(160, 21)
        Me.dateEnd.TabIndex = 3
        '
        'dateBegin
        '
        Me.dateBegin.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dateBegin.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.dateBegin.CustomFormat = "dd/MMM/yyyy hh:mm tt"
        Me.dateBegin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateBegin.Location = New System.Drawing.Point(96, 40)
        Me.dateBegin.Name = "dateBegin"
        Me.dateBegin.Size = New System.Drawing.Size(160, 21)
        Me.dateBegin.TabIndex = 2
        '
        'ItemContainer28
        '
        Me.ItemContainer28.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer28.Name = "ItemContainer28"
        Me.ItemContainer28.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Dates_All})
        '
        'rbtn_Opp_Dates_All
        '
        Me.rbtn_Opp_Dates_All.AutoExpandOnClick = True
        Me.rbtn_Opp_Dates_All.Image = CType(resources.GetObject("rbtn_Opp_Dates_All.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_All.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Opp_Dates_All.Name = "rbtn_Opp_Dates_All"
        Me.rbtn_Opp_Dates_All.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.Slide
        Me.rbtn_Opp_Dates_All.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem20, Me.rbtn_Opp_Dates_This_Week, Me.rbtn_Opp_Dates_This_Month, Me.rbtn_Opp_Dates_This_Quarter, Me.rbtn_Opp_Dates_Last_Week, Me.rbtn_Opp_Dates_Last_Month, Me.rbtn_Opp_Dates_Last_Quarter, Me.LabelItem21, Me.rbtn_Opp_Dates_Next_7, Me.rbtn_Opp_Dates_Next_30, Me.rbtn_Opp_Dates_Last_7, Me.rbtn_Opp_Dates_Last_30, Me.LabelItem22, Me.rbtn_Opp_Dates_This_FY_Month, Me.rbtn_Opp_Dates_This_FY_Quarter, Me.rbtn_Opp_Dates_Last_FY_Month, Me.rbtn_Opp_Dates_Last_FY_Quarter})
        Me.rbtn_Opp_Dates_All.Text = "All Dates"
        '
        'LabelItem20
        '
        Me.LabelItem20.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem20.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem20.DividerStyle = False
        Me.LabelItem20.Font = Nothing
        Me.LabelItem20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem20.Name = "LabelItem20"
        Me.LabelItem20.PaddingBottom = 1
        Me.LabelItem20.PaddingLeft = 0
        Me.LabelItem20.PaddingRight = 0
        Me.LabelItem20.PaddingTop = 1
        Me.LabelItem20.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem20.Text = "Calendar"
        Me.LabelItem20.TextAlignment = StringAlignment.Near
        Me.LabelItem20.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Opp_Dates_This_Week
        '
        Me.rbtn_Opp_Dates_This_Week.Image = CType(resources.GetObject("rbtn_Opp_Dates_This_Week.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_This_Week.Name = "rbtn_Opp_Dates_This_Week"
        Me.rbtn_Opp_Dates_This_Week.Text = "This Week"
        '
        'rbtn_Opp_Dates_This_Month
        '
        Me.rbtn_Opp_Dates_This_Month.Image = CType(resources.GetObject("rbtn_Opp_Dates_This_Month.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_This_Month.Name = "rbtn_Opp_Dates_This_Month"
        Me.rbtn_Opp_Dates_This_Month.Text = "This Month"
        '
        'rbtn_Opp_Dates_This_Quarter
        '
        Me.rbtn_Opp_Dates_This_Quarter.Image = CType(resources.GetObject("rbtn_Opp_Dates_This_Quarter.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_This_Quarter.Name = "rbtn_Opp_Dates_This_Quarter"
        Me.rbtn_Opp_Dates_This_Quarter.Text = "This Quarter"
        '
        'rbtn_Opp_Dates_Last_Week
        '
        Me.rbtn_Opp_Dates_Last_Week.Image = CType(resources.GetObject("rbtn_Opp_Dates_Last_Week.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Last_Week.Name = "rbtn_Opp_Dates_Last_Week"
        Me.rbtn_Opp_Dates_Last_Week.Text = "Last Week"
        '
        'rbtn_Opp_Dates_Last_Month
        '
        Me.rbtn_Opp_Dates_Last_Month.Image = CType(resources.GetObject("rbtn_Opp_Dates_Last_Month.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Last_Month.Name = "rbtn_Opp_Dates_Last_Month"
        Me.rbtn_Opp_Dates_Last_Month.Text = "Last Month"
        '
        'rbtn_Opp_Dates_Last_Quarter
        '
        Me.rbtn_Opp_Dates_Last_Quarter.Image = CType(resources.GetObject("rbtn_Opp_Dates_Last_Quarter.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Last_Quarter.Name = "rbtn_Opp_Dates_Last_Quarter"
        Me.rbtn_Opp_Dates_Last_Quarter.Text = "Last Quarter"
        '
        'LabelItem21
        '
        Me.LabelItem21.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem21.BeginGroup = True
        Me.LabelItem21.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem21.DividerStyle = False
        Me.LabelItem21.Font = Nothing
        Me.LabelItem21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem21.Name = "LabelItem21"
        Me.LabelItem21.PaddingBottom = 1
        Me.LabelItem21.PaddingLeft = 0
        Me.LabelItem21.PaddingRight = 0
        Me.LabelItem21.PaddingTop = 1
        Me.LabelItem21.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem21.Text = "Date Range"
        Me.LabelItem21.TextAlignment = StringAlignment.Near
        Me.LabelItem21.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Opp_Dates_Next_7
        '
        Me.rbtn_Opp_Dates_Next_7.Image = CType(resources.GetObject("rbtn_Opp_Dates_Next_7.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Next_7.Name = "rbtn_Opp_Dates_Next_7"
        Me.rbtn_Opp_Dates_Next_7.Text = "Next 7 days"
        '
        'rbtn_Opp_Dates_Next_30
        '
        Me.rbtn_Opp_Dates_Next_30.Image = CType(resources.GetObject("rbtn_Opp_Dates_Next_30.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Next_30.Name = "rbtn_Opp_Dates_Next_30"
        Me.rbtn_Opp_Dates_Next_30.Text = "Next 30 days"
        '
        'rbtn_Opp_Dates_Last_7
        '
        Me.rbtn_Opp_Dates_Last_7.Image = CType(resources.GetObject("rbtn_Opp_Dates_Last_7.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Last_7.Name = "rbtn_Opp_Dates_Last_7"
        Me.rbtn_Opp_Dates_Last_7.Text = "Last 7 days"
        '
        'rbtn_Opp_Dates_Last_30
        '
        Me.rbtn_Opp_Dates_Last_30.Image = CType(resources.GetObject("rbtn_Opp_Dates_Last_30.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Last_30.Name = "rbtn_Opp_Dates_Last_30"
        Me.rbtn_Opp_Dates_Last_30.Text = "Last 30 days"
        '
        'LabelItem22
        '
        Me.LabelItem22.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem22.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem22.DividerStyle = False
        Me.LabelItem22.Font = Nothing
        Me.LabelItem22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem22.Name = "LabelItem22"
        Me.LabelItem22.PaddingBottom = 1
        Me.LabelItem22.PaddingLeft = 0
        Me.LabelItem22.PaddingRight = 0
        Me.LabelItem22.PaddingTop = 1
        Me.LabelItem22.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem22.Text = "Fiscal"
        Me.LabelItem22.TextAlignment = StringAlignment.Near
        Me.LabelItem22.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Opp_Dates_This_FY_Month
        '
        Me.rbtn_Opp_Dates_This_FY_Month.Image = CType(resources.GetObject("rbtn_Opp_Dates_This_FY_Month.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_This_FY_Month.Name = "rbtn_Opp_Dates_This_FY_Month"
        Me.rbtn_Opp_Dates_This_FY_Month.Text = "This FY Month"
        '
        'rbtn_Opp_Dates_This_FY_Quarter
        '
        Me.rbtn_Opp_Dates_This_FY_Quarter.Image = CType(resources.GetObject("rbtn_Opp_Dates_This_FY_Quarter.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_This_FY_Quarter.Name = "rbtn_Opp_Dates_This_FY_Quarter"
        Me.rbtn_Opp_Dates_This_FY_Quarter.Text = "This FY Quarter"
        '
        'rbtn_Opp_Dates_Last_FY_Month
        '
        Me.rbtn_Opp_Dates_Last_FY_Month.Image = CType(resources.GetObject("rbtn_Opp_Dates_Last_FY_Month.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Last_FY_Month.Name = "rbtn_Opp_Dates_Last_FY_Month"
        Me.rbtn_Opp_Dates_Last_FY_Month.Text = "Last FY Month"
        '
        'rbtn_Opp_Dates_Last_FY_Quarter
        '
        Me.rbtn_Opp_Dates_Last_FY_Quarter.Image = CType(resources.GetObject("rbtn_Opp_Dates_Last_FY_Quarter.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Dates_Last_FY_Quarter.Name = "rbtn_Opp_Dates_Last_FY_Quarter"
        Me.rbtn_Opp_Dates_Last_FY_Quarter.Text = "Last FY Quarter"
        '
        'ItemContainer26
        '
        Me.ItemContainer26.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer26.Name = "ItemContainer26"
        Me.ItemContainer26.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.LabelItem2})
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.Empty
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem1.DividerStyle = False
        Me.LabelItem1.Font = Nothing
        Me.LabelItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 0
        Me.LabelItem1.PaddingLeft = 0
        Me.LabelItem1.PaddingRight = 0
        Me.LabelItem1.PaddingTop = 24
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.LabelItem1.Text = "From:"
        Me.LabelItem1.TextAlignment = StringAlignment.Near
        Me.LabelItem1.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.Empty
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem2.DividerStyle = False
        Me.LabelItem2.Font = Nothing
        Me.LabelItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelItem2.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 0
        Me.LabelItem2.PaddingLeft = 10
        Me.LabelItem2.PaddingRight = 0
        Me.LabelItem2.PaddingTop = 6
        Me.LabelItem2.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.LabelItem2.Text = "To:"
        Me.LabelItem2.TextAlignment = StringAlignment.Near
        Me.LabelItem2.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'ItemContainer27
        '
        Me.ItemContainer27.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer27.Name = "ItemContainer27"
        Me.ItemContainer27.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblDateRange})
        '
        'lblDateRange
        '
        Me.lblDateRange.BackColor = System.Drawing.Color.Empty
        Me.lblDateRange.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.lblDateRange.DividerStyle = False
        Me.lblDateRange.Font = Nothing
        Me.lblDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateRange.Name = "lblDateRange"
        Me.lblDateRange.PaddingBottom = 0
        Me.lblDateRange.PaddingLeft = 0
        Me.lblDateRange.PaddingRight = 0
        Me.lblDateRange.PaddingTop = 3
        Me.lblDateRange.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lblDateRange.Text = "90 days"
        Me.lblDateRange.TextAlignment = StringAlignment.Near
        Me.lblDateRange.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rib_Filter_Fields
        '
        Me.rib_Filter_Fields.AntiAlias = True
        Me.rib_Filter_Fields.AutoOverflowEnabled = True
        Me.rib_Filter_Fields.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Filter_Fields.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Filter_Fields.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Fields.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Filter_Fields.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Filter_Fields.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Fields.BackgroundStyle.MarginRight = 1
        Me.rib_Filter_Fields.DialogLauncherVisible = True
        Me.rib_Filter_Fields.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Filter_Fields.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Filter_Search, Me.ItemContainer35})
        Me.rib_Filter_Fields.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Filter_Fields.Location = New System.Drawing.Point(235, 0)
        Me.rib_Filter_Fields.Name = "rib_Filter_Fields"
        Me.rib_Filter_Fields.Size = New System.Drawing.Size(213, 93)
        Me.rib_Filter_Fields.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Filter_Fields.TabIndex = 6
        Me.rib_Filter_Fields.Text = "Filter By Fields"
        Me.rib_Filter_Fields.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Filter_Fields.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Filter_Fields.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Filter_Fields.TitleStyle.MarginRight = 1
        Me.rib_Filter_Fields.TitleStyle.PaddingBottom = 2
        Me.rib_Filter_Fields.TitleStyle.PaddingLeft = 2
        Me.rib_Filter_Fields.TitleStyle.PaddingRight = 2
        Me.rib_Filter_Fields.TitleStyle.PaddingTop = 3
        Me.rib_Filter_Fields.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Filter_Fields.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Filter_Fields.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.rib_Filter_Fields.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Filter_Fields.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'rbtn_Filter_Search
        '
        Me.rbtn_Filter_Search.BeginGroup = True
        Me.rbtn_Filter_Search.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Search.Image = CType(resources.GetObject("rbtn_Filter_Search.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Search.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Filter_Search.Name = "rbtn_Filter_Search"
        Me.rbtn_Filter_Search.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.Unfold
        Me.rbtn_Filter_Search.Text = "Search"
        '
        'ItemContainer35
        '
        Me.ItemContainer35.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer35.Name = "ItemContainer35"
        Me.ItemContainer35.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Search, Me.ItemContainer36})
        '
        'Search
        '
        Me.Search.AlwaysShowCaption = False
        Me.Search.ControlText = ""
        Me.Search.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.Search.Name = "Search"
        Me.Search.RecentlyUsed = False
        Me.Search.SelectedText = ""
        Me.Search.SelectionLength = 0
        Me.Search.SelectionStart = 0
        Me.Search.Text = "TextBoxItem1"
        Me.Search.TextBoxWidth = 155
        '
        'ItemContainer36
        '
        Me.ItemContainer36.Name = "ItemContainer36"
        Me.ItemContainer36.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Filter_Edit, Me.rbtn_Filter_No_Filter})
        '
        'rbtn_Filter_Edit
        '
        Me.rbtn_Filter_Edit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_Edit.Image = CType(resources.GetObject("rbtn_Filter_Edit.Image"), System.Drawing.Image)
        Me.rbtn_Filter_Edit.Name = "rbtn_Filter_Edit"
        Me.rbtn_Filter_Edit.Text = "Select"
        Me.rbtn_Filter_Edit.Tooltip = "Select the fields to search"
        '
        'rbtn_Filter_No_Filter
        '
        Me.rbtn_Filter_No_Filter.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Filter_No_Filter.Image = CType(resources.GetObject("rbtn_Filter_No_Filter.Image"), System.Drawing.Image)
        Me.rbtn_Filter_No_Filter.Name = "rbtn_Filter_No_Filter"
        Me.rbtn_Filter_No_Filter.Text = "No Filter"
        Me.rbtn_Filter_No_Filter.Tooltip = "No filter"
        '
        'rib_FilterStatus
        '
        Me.rib_FilterStatus.AntiAlias = True
        Me.rib_FilterStatus.AutoOverflowEnabled = True
        Me.rib_FilterStatus.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_FilterStatus.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_FilterStatus.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_FilterStatus.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_FilterStatus.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_FilterStatus.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_FilterStatus.BackgroundStyle.MarginRight = 1
        Me.rib_FilterStatus.Controls.Add(Me.chkStatusPostponed)
        Me.rib_FilterStatus.Controls.Add(Me.chkStatusLost)
        Me.rib_FilterStatus.Controls.Add(Me.chkStatusWon)
        Me.rib_FilterStatus.Controls.Add(Me.chkStatusContract)
        Me.rib_FilterStatus.Controls.Add(Me.chkStatusEngaged)
        Me.rib_FilterStatus.Controls.Add(Me.chkStatusUnknown)
        Me.rib_FilterStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_FilterStatus.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Status_SelectAll})
        Me.rib_FilterStatus.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_FilterStatus.Location = New System.Drawing.Point(0, 0)
        Me.rib_FilterStatus.Name = "rib_FilterStatus"
        Me.rib_FilterStatus.Size = New System.Drawing.Size(235, 93)
        Me.rib_FilterStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_FilterStatus.TabIndex = 3
        Me.rib_FilterStatus.Text = "Filter By Status"
    End Sub
End Class
