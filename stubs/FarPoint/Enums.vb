' Plain stand-in for FarPoint Spread (not served by any registry): only the members lannoLia uses.
' Enumerations of FarPoint.Win, FarPoint.Win.Spread, .Model, .CellType and FarPoint.Excel.
Namespace FarPoint.Win
    Public Enum VisualStyles
        Auto = 0
        [On] = 1
        Off = 2
        Inherit = 3
    End Enum
    Public Enum HorizontalAlignment
        NotSet = -1
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum
    Public Enum VerticalAlignment
        NotSet = -1
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum
    Public Enum ComplexBorderSideStyle
        None = 0
        ThinLine = 1
        MediumLine = 2
        ThickLine = 3
        DoubleLine = 4
        Dotted = 5
        Dashed = 6
    End Enum
    Public Enum FocusRectangle
        None = 0
        Thin = 1
        Solid = 2
    End Enum
    Public Enum RenderStyle
        Normal = 0
        Stretch = 1
        StretchAndScale = 2
        Tile = 3
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum
    Public Enum CellVerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum
    Public Enum OperationMode
        Normal = 0
        [ReadOnly] = 1
        RowMode = 2
        SingleSelect = 3
        MultiSelect = 4
        ExtendedSelect = 5
    End Enum
    Public Enum ScrollBarPolicy
        AsNeeded = 0
        Never = 1
        Always = 2
    End Enum
    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
        Tag = 4
    End Enum
    Public Enum TabStripPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum
    Public Enum TabStripButtonPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum
    Public Enum PrintOrientation
        Auto = 0
        Portrait = 1
        Landscape = 2
    End Enum
    Public Enum PrintHeader
        Show = 0
        Hide = 1
    End Enum
    Public Enum PrintType
        All = 0
        CurrentPage = 1
        PageRange = 2
        CellRange = 3
    End Enum
    Public Enum TextTipPolicy
        Off = 0
        Fixed = 1
        Floating = 2
        FixedFocusOnly = 3
        FloatingFocusOnly = 4
    End Enum
    Public Enum GridLineType
        None = 0
        Flat = 1
        Raised = 2
        Lowered = 3
    End Enum
    Public Enum ResetOption
        None = 0
        All = 1
        Current = 2
    End Enum
    Public Enum HeaderAutoText
        Blank = 0
        Numbers = 1
        Letters = 2
    End Enum
    Public Enum VerticalPosition
        Nearest = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum
    Public Enum HorizontalPosition
        Nearest = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        [Default] = 0
        A1 = 1
        R1C1 = 2
    End Enum
    Public Enum SelectionUnit
        Cell = 0
        Row = 1
        Column = 2
    End Enum
    <Flags>
    Public Enum SelectionPolicy
        [Single] = 0
        Range = 1
        MultiRange = 2
    End Enum
    Public Enum MergePolicy
        None = 0
        Always = 1
        Restricted = 2
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Enum DateTimeFormat
        ShortDate = 0
        LongDate = 1
        TimeOnly = 2
        ShortDateWithTime = 3
        UserDefined = 4
    End Enum
End Namespace

Namespace FarPoint.Excel
    <Flags>
    Public Enum ExcelSaveFlags
        NoFlagsSet = 0
        SaveCustomColumnHeaders = 2
        SaveCustomRowHeaders = 4
        SaveBothCustomRowAndColumnHeaders = 6
    End Enum
End Namespace
