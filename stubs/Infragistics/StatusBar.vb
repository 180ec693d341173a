' Stands in for the commercial Infragistics control suite: a status bar whose panels stand side by side.
Namespace Win.UltraWinStatusBar
    Public Class UltraStatusBar
        Inherits StatusStrip

        Public Property ViewStyle As ViewStyle

        Public ReadOnly Property Panels As ToolStripItemCollection
            Get
                Return Items
            End Get
        End Property
    End Class

    Public Class UltraStatusPanel
        Inherits ToolStripStatusLabel

        Public Property SizingMode As PanelSizingMode
    End Class

    Public Enum PanelSizingMode
        Automatic
    End Enum

    Public Enum ViewStyle
        Office2007
    End Enum
End Namespace
