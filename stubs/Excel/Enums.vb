' Stand-in for Excel (not Microsoft's code), written from the program's calls:
' the enumerations the program names, with Excel's own numeric values.

Public Enum XlWindowState
    ''' <summary>
    ''' Only two members here; Excel's enumeration also has xlNormal.
    ''' </summary>
    xlMaximized = -4137
    xlMinimized = -4140
End Enum

Public Enum Constants
    xlAutomatic = -4105
    xlBoth = 1
    xlCenter = -4108
    xlContext = -5002
    xlLeft = -4131
    xlNone = -4142
    xlRight = -4152
    xlTop = -4160
End Enum

Public Enum XlBordersIndex
    xlDiagonalDown = 5
    xlDiagonalUp = 6
    xlEdgeLeft = 7
    xlEdgeTop = 8
    xlEdgeBottom = 9
    xlEdgeRight = 10
    xlInsideVertical = 11
    xlInsideHorizontal = 12
End Enum

Public Enum XlLineStyle
    xlContinuous = 1
End Enum

Public Enum XlBorderWeight
    xlHairline = 1
    xlThin = 2
    xlMedium = -4138
End Enum

Public Enum XlThemeColor
    xlThemeColorDark1 = 1
    xlThemeColorLight1 = 2
    xlThemeColorAccent1 = 5
    xlThemeColorAccent2 = 6
    xlThemeColorAccent4 = 8
    xlThemeColorAccent5 = 9
    xlThemeColorAccent6 = 10
End Enum

Public Enum XlThemeFont
    xlThemeFontNone = 0
End Enum

Public Enum XlUnderlineStyle
    xlUnderlineStyleNone = -4142
End Enum

Public Enum XlOrder
    xlDownThenOver = 1
End Enum
