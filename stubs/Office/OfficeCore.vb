' Stand-in for Office's shared enums (Microsoft.Office.Core, office.dll), which can't be had here.
' Only the members the add-in names, with Office's own numeric values: the add-in does arithmetic on them.
Namespace Microsoft.Office.Core

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
    End Enum

    Public Enum MsoLineDashStyle
        msoLineSolid = 1
        msoLineRoundDot = 3
        msoLineDash = 4
        msoLineDashDot = 5
        msoLineDashDotDot = 6
    End Enum

    Public Enum MsoArrowheadStyle
        msoArrowheadNone = 1
        msoArrowheadTriangle = 2
        msoArrowheadOpen = 3
        msoArrowheadStealth = 4
        msoArrowheadDiamond = 5
        msoArrowheadOval = 6
    End Enum

    Public Enum MsoArrowheadLength
        msoArrowheadLengthMedium = 2
    End Enum

    Public Enum MsoArrowheadWidth
        msoArrowheadWidthMedium = 2
    End Enum

    Public Enum MsoAutoShapeType
        msoShapeRectangle = 1
        msoShapeOval = 9
        msoShapeArc = 25
    End Enum

    Public Enum MsoFlipCmd
        msoFlipHorizontal = 0
        msoFlipVertical = 1
    End Enum

    Public Enum MsoEditingType
        msoEditingAuto = 0
        msoEditingCorner = 1
    End Enum

    Public Enum MsoSegmentType
        msoSegmentLine = 0
    End Enum

    Public Enum MsoTextOrientation
        msoTextOrientationHorizontal = 1
    End Enum

    Public Enum RibbonControlSize
        RibbonControlSizeLarge = 1
    End Enum

End Namespace
