' Stands in for the commercial Infragistics control suite: the editors, labels and buttons, each the
' standard Windows Forms control it stands for.
Namespace Win.UltraWinEditors
    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property ShowOverflowIndicator As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox

        Public Property BackColorInternal As Color
    End Class
End Namespace

Namespace Win.Misc
    Public Class UltraLabel
        Inherits Label

        Public Property Appearance As Appearance
        Public Property BorderStyleInner As UIElementBorderStyle
    End Class

    Public Class UltraButton
        Inherits Button

        Public Property Appearance As Appearance
    End Class
End Namespace
