' Stand-in for DevComponents DotNetBar (enumerations of DevComponents.DotNetBar and .Rendering).
' Own code written from the callers; holds only the values the program uses (plus the obvious neighbours).

Namespace DevComponents.DotNetBar

    Public Enum eAlertAnimation
        None
        BottomToTop
    End Enum

    Public Enum eBackgroundImagePosition
        Stretch
        Center
        TopLeft
        BottomLeft
        CenterLeft
        Left
        Right
        Far
        RightMiddle
        TopLeftCorner
    End Enum

    Public Enum eBallonStyle
        Balloon
        Alert
    End Enum

    Public Enum eBarType
        Toolbar
        StatusBar
    End Enum

    <Flags>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = Left Or Right Or Top Or Bottom
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        DoubleLine
        Etched
        RaisedInner
        RoundRectangle
    End Enum

    Public Enum eButtonColor
        Flat
        Blue
        BlueWithBackground
        Magenta
        OrangeWithBackground
        Office2007WithBackground
        Office2010WithBackground
    End Enum

    Public Enum eButtonImageListSelection
        NotSet
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eButtonTextAlignment
        Center
        Left
    End Enum

    Public Enum eCheckBoxPosition
        Left
        Right
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eCircularProgressType
        Line
        Spoke
        Donut
    End Enum

    Public Enum eCollapseDirection
        LeftToRight
        RightToLeft
        TopToBottom
        BottomToTop
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        BarDockedText
        ItemBorder
        ItemText
        ItemPressedBackground
        ItemPressedBackground2
        ItemPressedBorder
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eCornerType
        Inherit
        Square
        Rounded
    End Enum

    Public Enum eDockSide
        None
        Top
        Document
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        Office2007
        Windows7
        Office2010
        VS2012
        Metro
        StyleManager
        StyleManagerControlled
    End Enum

    Public Enum eGrabHandleStyle
        None
        Caption
        ResizeHandle
    End Enum

    Public Enum eHorizontalItemsAlignment
        Left
        Near
        Center
        Right
    End Enum

    Public Enum eHotTrackingStyle
        [Default]
        Color
        Image
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum eItemAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eLayoutType
        Toolbar
        DockContainer
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum ePropertyGridHelpType
        Panel
    End Enum

    Public Enum ePropertySort
        Categorized
    End Enum

    Public Enum eRibbonTabGroupColor
        [Default]
        Magenta
        Red
    End Enum

    Public Enum eShortcut
        None = 0
        Ins = Keys.Insert
        Del = Keys.Delete
        F1 = Keys.F1
        F2 = Keys.F2
        CtrlA = Keys.Control Or Keys.A
        CtrlC = Keys.Control Or Keys.C
        CtrlN = Keys.Control Or Keys.N
        CtrlV = Keys.Control Or Keys.V
        CtrlX = Keys.Control Or Keys.X
        CtrlY = Keys.Control Or Keys.Y
        CtrlZ = Keys.Control Or Keys.Z
        AltDown = Keys.Alt Or Keys.Down
    End Enum

    Public Enum eSliderLabelPosition
        Left
        Right
        Top
        Far
    End Enum

    Public Enum eSplitterStyle
        [Default]
        Office2003
        Office2007
    End Enum

    Public Enum eStyle
        Office2007Blue
        Windows7Blue
    End Enum

    Public Enum eStyleBackgroundImage
        Stretch
        TopRight
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Etched
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
    End Enum

    Public Enum eSuperTabLayoutType
        SingleLine
    End Enum

    Public Enum eSuperTabStyle
        Office2007
        Office2010BackstageBlue
        Office2010Dockside
    End Enum

    Public Enum eTabLayoutType
        FitContainer
        FixedWithNavigationBox
    End Enum

    Public Enum eTabStripAlignment
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum eTabStripStyle
        Flat
        Office2007Document
        Metro
    End Enum

    <Flags>
    Public Enum eTaskDialogButton
        Ok = 1
        Yes = 2
        No = 4
        Cancel = 8
        YesNo = Yes Or No
    End Enum

    Public Enum eTaskDialogIcon
        Information
        Help
        StopOrError
        Delete
    End Enum

    Public Enum eTaskDialogResult
        None
        Ok
        Yes
        No
        Cancel
    End Enum

    Public Enum eTitleImagePosition
        Left
        Center
    End Enum

    Public Enum eToastPosition
        MiddleCenter
        BottomCenter
    End Enum

    Public Enum eTooltipColor
        [Default]
        System
        Gray
        Yellow
        Lemon
    End Enum

    Public Enum eVerticalItemsAlignment
        Top
        Middle
    End Enum

    Public Enum eWatermarkBehavior
        HideOnFocus
        HideNonEmpty
    End Enum

    Public Enum eWizardButtonState
        Auto
        [True]
        [False]
    End Enum

    Public Enum eWizardFormAcceptButton
        FinishAndNext
        None
    End Enum

    Public Enum eWizardStyle
        [Default]
        Office2007
    End Enum

    Public Enum eWizardTitleImageAlignment
        Right
        Left
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Rendering

    Public Enum eOffice2007ColorScheme
        Blue
        Black
        Silver
        VistaGlass
    End Enum

End Namespace
