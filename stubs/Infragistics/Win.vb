' Stands in for the commercial Infragistics control suite: the shared appearance object and settings
' that the forms give, kept as they are set.
Namespace Win
    ''' <summary>
    ''' In this stub, an Appearance only holds values and just its Image is read, unlike
    ''' Infragistics, where appearances set how elements are drawn.
    ''' </summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextHAlignAsString As String
        Public Property TextVAlignAsString As String
        Public Property TextTrimming As TextTrimming
        Public Property Image As Image
    End Class

    Public Enum EmbeddableElementDisplayStyle
        [Default]
        VisualStudio2005
    End Enum

    Public Enum UIElementBorderStyle
        Solid
        Dotted
        Inset
    End Enum

    Public Enum DefaultableBoolean
        [True]
        [False]
    End Enum

    Public Enum GradientStyle
        Vertical
        Horizontal
    End Enum

    Public Enum GradientAlignment
        Element
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        WindowsXPCommand
    End Enum

    Public Enum AutoCompleteMode
        Append
    End Enum

    Public Enum TextRenderingMode
        GDIPlus
    End Enum

    Public Enum SaveSettingsFormat
        Xml
    End Enum

    Public Enum Office2007ColorScheme
        Silver
    End Enum
End Namespace

Namespace Win.AppStyling
    Public Class StyleManager
        Public Shared Property Office2007ColorScheme As Office2007ColorScheme
    End Class
End Namespace
