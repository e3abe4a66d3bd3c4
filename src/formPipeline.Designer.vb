Option Strict Off
Option Explicit On
Partial Class formPipeline
	Inherits formMDIMaster
	
	Friend WithEvents cmnuCopy As System.Windows.Forms.MenuItem
	Friend WithEvents cmnuPaste As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
	Friend WithEvents cmnuSelectAll As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
	Friend WithEvents cmnuColumnManager As System.Windows.Forms.MenuItem
	Friend WithEvents mnuColumnOrder As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
	Friend WithEvents cmnuColumnReset As System.Windows.Forms.MenuItem
	Friend WithEvents contextListView As System.Windows.Forms.ContextMenu
	Friend WithEvents ListView1 As System.Windows.Forms.ListView
	Friend WithEvents Navigator As PureComponents.Navigator.Navigator
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents cmnuColumnSize As System.Windows.Forms.MenuItem
	Friend WithEvents panOpportunityList As DevComponents.DotNetBar.PanelEx
	Friend WithEvents cmnuEmail As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents cmnuEmailGroupBcc As System.Windows.Forms.MenuItem
	Friend WithEvents timer1 As System.Windows.Forms.Timer
	Friend WithEvents Group1 As PureComponents.Navigator.Group
	Friend WithEvents Group2 As PureComponents.Navigator.Group
	Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
	Friend WithEvents imgRatings As System.Windows.Forms.ImageList
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents cmnu_Show_Hide_Selected As System.Windows.Forms.MenuItem
	Friend WithEvents cmnu_Show_All As System.Windows.Forms.MenuItem
	Friend WithEvents cmnu_Show_Selected As System.Windows.Forms.MenuItem
	Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
	Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
End Class
