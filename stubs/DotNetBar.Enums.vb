' Stand-in for the enumerations of DevComponents.DotNetBar (a commercial WinForms toolkit that no registry serves):
' the values the program's designers set, which the stand-in accepts and mostly ignores.
Namespace DevComponents.DotNetBar
    Public Enum eAlertAnimation : [None] : BottomToTop : End Enum
    Public Enum eBackgroundImagePosition : Tile : End Enum
    Public Enum eBallonStyle : Alert : End Enum
    <Flags> Public Enum eBorderSide : None = 0 : Left = 1 : Right = 2 : Top = 4 : Bottom = 8 : End Enum
    Public Enum eBorderType : DoubleLine : Etched : Flat : [None] : RaisedInner : SingleLine : Sunken : End Enum
    Public Enum eButtonColor : OrangeWithBackground : End Enum
    Public Enum eButtonStyle : [Default] : ImageAndText : End Enum
    Public Enum eColorSchemePart : BarBackground : BarBackground2 : BarDockedBorder : BarDockedText : Border : ItemBorder : ItemCheckedBackground : ItemCheckedBackground2 : ItemCheckedBorder : ItemCheckedHotBackground : ItemHotPressedBackground : ItemPressedBackground : ItemPressedBackground2 : ItemPressedBorder : ItemPressedText : ItemText : MenuBackground : MenuText : [None] : Office2007Ribbon : PanelBackground : PanelBackground2 : PanelBorder : PanelGridLine : PanelText : SidePanelBackground : End Enum
    Public Enum eCornerType : Rounded : Square : End Enum
    Public Enum eDockSide : [None] : Document : Top : End Enum
    Public Enum eDotNetBarStyle : Office2003 : Office2007 : VS2005 : End Enum
    Public Enum eExplorerBarStockStyle : Silver : End Enum
    Public Enum eGrabHandleStyle : Caption : ResizeHandle : End Enum
    Public Enum eGradientType : Radial : End Enum
    Public Enum eHorizontalItemsAlignment : Left : Right : End Enum
    Public Enum eHotTrackingStyle : [Color] : [Default] : Image : [None] : Standard : End Enum
    Public Enum eImagePosition : Left : Top : End Enum
    Public Enum eItemAlignment : Near : Far : End Enum
    Public Enum eMenuDropShadow : Show : End Enum
    Public Enum eMenuVisibility : VisibleAlways : End Enum
    Public Enum eOrientation : Horizontal : Vertical : End Enum
    Public Enum ePopupAnimation : Fade : Slide : [System] : SystemDefault : Unfold : End Enum
    Public Enum eShortcut : CtrlA : CtrlC : CtrlV : CtrlX : CtrlZ : Del : F1 : Ins : End Enum
    Public Enum eSplitterStyle : Office2000 : Office2003 : Office2007 : End Enum
    Public Enum eStyleBackgroundImage : Tile : End Enum
    Public Enum eStyleBorderType : Solid : End Enum
    Public Enum eStyleTextAlignment : Center : Near : End Enum
    Public Enum eTabItemColor : Cyan : Green : Lavender : Orange : Tan : Yellow : End Enum
    Public Enum eTabLayoutType : FixedWithNavigationBox : End Enum
    Public Enum eTabStripAlignment : Top : Bottom : Left : End Enum
    Public Enum eTabStripStyle : VS2005Dock : End Enum
    Public Enum eTipPosition : Top : Bottom : Right : End Enum
    Public Enum eTooltipColor : Gray : End Enum
End Namespace
