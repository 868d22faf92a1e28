' Stand-in for the Qios DevSuite control suite: the look settings that the designers set. They are
' kept, not painted.

Public Enum QBaseShapeType
    Rectangle2
End Enum

Public Enum QColorStyle
    Normal
    [Single]
End Enum

Public Enum QFontScope
    ApplicationDefault
    Control
End Enum

Public Enum QTristateBool
    [True]
End Enum

Public Class QShape
    Private ReadOnly _shapeType As QBaseShapeType

    Public Sub New(ByVal shapeType As QBaseShapeType)
        _shapeType = shapeType
    End Sub
End Class

Public Class QAppearance
    Public Property Shape As QShape
    Public Property BackgroundStyle As QColorStyle
End Class

Public Class QIconConfiguration
    Public Property Visible As QTristateBool
End Class

Public Class QConfiguration
    Public Property ShowText As Boolean
    Public ReadOnly Property IconConfiguration As New QIconConfiguration
End Class

Public Class QCompositeEventArgs
    Inherits EventArgs
End Class

''' <summary>
''' One colour of a scheme, kept per theme name.
''' </summary>
Public Class QColorSchemeColor
    Private ReadOnly _colors As New Dictionary(Of String, Color)

    Public Sub SetColor(ByVal themeName As String, ByVal color As Color)
        SetColor(themeName, color, True)
    End Sub

    Public Sub SetColor(ByVal themeName As String, ByVal color As Color, ByVal notify As Boolean)
        _colors(themeName) = color
    End Sub
End Class

Public Class QColorScheme
    Public Shared ReadOnly Property [Global] As New QColorScheme

    Public Property InheritCurrentThemeFromGlobal As Boolean = True

    Public ReadOnly Property ButtonBackground1 As New QColorSchemeColor
    Public ReadOnly Property ButtonBackground2 As New QColorSchemeColor
    Public ReadOnly Property ButtonBorder As New QColorSchemeColor
    Public ReadOnly Property ButtonDisabledBackground1 As New QColorSchemeColor
    Public ReadOnly Property ButtonHotBackground1 As New QColorSchemeColor
    Public ReadOnly Property ButtonHotBackground2 As New QColorSchemeColor
    Public ReadOnly Property ButtonHotBorder As New QColorSchemeColor
    Public ReadOnly Property ButtonPressedBackground1 As New QColorSchemeColor
    Public ReadOnly Property CompositeBalloonBorder As New QColorSchemeColor
    Public ReadOnly Property InputBoxBackground As New QColorSchemeColor
    Public ReadOnly Property InputBoxDisabledOuterBorder As New QColorSchemeColor
    Public ReadOnly Property InputBoxOuterBackground1 As New QColorSchemeColor
    Public ReadOnly Property InputBoxOuterBackground2 As New QColorSchemeColor
    Public ReadOnly Property InputBoxOuterBorder As New QColorSchemeColor
    Public ReadOnly Property MarkupText As New QColorSchemeColor
    Public ReadOnly Property MarkupTextCustom1 As New QColorSchemeColor
    Public ReadOnly Property MarkupTextCustom2 As New QColorSchemeColor
    Public ReadOnly Property MarkupTextCustom3 As New QColorSchemeColor
    Public ReadOnly Property MarkupTextCustom4 As New QColorSchemeColor
    Public ReadOnly Property MarkupTextCustom5 As New QColorSchemeColor
    Public ReadOnly Property PanelBackground1 As New QColorSchemeColor
    Public ReadOnly Property PanelBackground2 As New QColorSchemeColor
    Public ReadOnly Property PanelBorder As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionApplicationText As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionBackground1 As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionBackground2 As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionBorder As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionButtonHotBorder As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionButtonMask As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionButtonMaskInactive As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionButtonPressedBorder As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionDocumentText As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionInactiveBackground1 As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionInactiveBackground2 As New QColorSchemeColor
    Public ReadOnly Property RibbonCaptionInactiveDocumentText As New QColorSchemeColor
    Public ReadOnly Property RibbonFormBackground1 As New QColorSchemeColor
    Public ReadOnly Property RibbonFormBackground2 As New QColorSchemeColor
    Public ReadOnly Property RibbonFormBorder As New QColorSchemeColor
    Public ReadOnly Property RibbonFormInactiveBackground1 As New QColorSchemeColor
    Public ReadOnly Property RibbonFormInactiveBackground2 As New QColorSchemeColor
    Public ReadOnly Property RibbonFormInactiveBorder As New QColorSchemeColor
    Public ReadOnly Property RibbonItemActiveBackground2 As New QColorSchemeColor
    Public ReadOnly Property RibbonItemActiveText As New QColorSchemeColor
    Public ReadOnly Property TextColor As New QColorSchemeColor
End Class
