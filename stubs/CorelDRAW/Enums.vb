' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' the enumerations and the values the project uses.

Public Enum cdrUnit
    cdrMillimeter = 1
    cdrCentimeter = 2
    cdrMeter = 3
    cdrInch = 4
    cdrFoot = 5
    cdrYard = 6
End Enum

Public Enum cdrReferencePoint
    cdrBottomLeft = 1
    cdrCenter = 2
End Enum

Public Enum cdrShapeType
    cdrNoShape = 0
    cdrCurveShape = 1
    cdrGroupShape = 2
    cdrBitmapShape = 3
End Enum

Public Enum cdrFillType
    cdrNoFill = 0
    cdrUniformFill = 1
    cdrFountainFill = 2
End Enum

Public Enum cdrOutlineType
    cdrNoOutline = 0
    cdrSolidOutline = 1
End Enum

Public Enum cdrPositionOfPointOverShape
    cdrOutsideShape = 0
    cdrInsideShape = 1
    cdrOnMarginOfShape = 2
End Enum

Public Enum cdrNodeType
    cdrCuspNode = 0
    cdrSmoothNode = 1
End Enum

Public Enum cdrSegmentOffsetType
    cdrRelativeSegmentOffset = 1
End Enum

Public Enum cdrContourDirection
    cdrContourToCenter = 0
    cdrOffsetIn = 1
    cdrOffsetOut = 2
End Enum

''' <summary>Corner of a contour; any other value keeps the corners as they are.</summary>
Public Enum cdrContourCornerType
    cdrContourRounded = 1
    cdrBevelledContour = 2
    cdrScalloped = 3
    cdrAsIsContourCorner = 4
End Enum

''' <summary>End of an open path's contour; any other value gives round ends.</summary>
Public Enum cdrContourEndCapType
    cdrContourButt = 0
    cdrContourSquareCap = 1
End Enum

Public Enum cdrFountainFillBlendType
    cdrDirectFountainFillBlend = 0
End Enum

Public Enum cdrBlendMode
    cdrBlendSteps = 0
End Enum

Public Enum cdrCursorShape
    cdrCursorPickNone = 1
End Enum

''' <summary>4 spreads shapes evenly across, 32 evenly down.</summary>
Public Enum cdrDistributeType
    cdrDistributeNone = 0
End Enum

''' <summary>2 exports the selection; any other value the whole page.</summary>
Public Enum cdrExportRange
    cdrExportPage = 0
End Enum

Public Enum cdrFilter
    cdrBMP = 1
End Enum

Public Enum cdrImageType
    cdrPalettedImage = 1
End Enum

Public Enum cdrImagePaletteType
    cdrPaletteOptimized = 1
End Enum

Public Enum cdrDitherType
    cdrDitherNone = 0
End Enum

Public Enum cdrCompressionType
    cdrCompressionNone = 0
End Enum

Public Enum cdrAntiAliasingType
    cdrNoAntiAliasing = 0
End Enum

Public Enum cdrTraceType
    cdrTraceLineDrawing = 1
End Enum

Public Enum cdrColorType
    cdrColorMixed = 1
End Enum
