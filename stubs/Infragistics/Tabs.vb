' Stands in for the commercial Infragistics control suite: a tab control whose tabs each show their page.
Namespace Win.UltraWinTabControl
    Public Class UltraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private _shared As UltraTabSharedControlsPage

        ''' <summary>
        ''' In this stub, these three settings are only stored, unlike Infragistics, where they
        ''' place the close buttons, set which side the tabs sit on and choose how tabs are drawn.
        ''' </summary>
        Public Property CloseButtonLocation As UltraWinTabs.TabCloseButtonLocation
        Public Property TabOrientation As UltraWinTabs.TabOrientation
        Public Property ViewStyle As ViewStyle
        Public ReadOnly Property Tabs As New List(Of UltraTab)

        ' The shared-controls page holds no tab of its own.
        Public Property SharedControlsPage As UltraTabSharedControlsPage
            Get
                Return _shared
            End Get
            Set(value As UltraTabSharedControlsPage)
                _shared = value
                TabPages.Remove(value)
            End Set
        End Property

        Public Shadows Property SelectedTab As UltraTab
            Get
                Return CType(MyBase.SelectedTab, UltraTabPageControl).Tab
            End Get
            Set(value As UltraTab)
                MyBase.SelectedTab = value.TabPage
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraTabPageControl
        Inherits TabPage

        Public Property Tab As UltraTab
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits TabPage
    End Class

    Public Class UltraTab
        Private _page As UltraTabPageControl

        Public Property AllowClosing As DefaultableBoolean
        Public Property AllowMoving As DefaultableBoolean
        Public Property Key As String

        Public Property TabPage As UltraTabPageControl
            Get
                Return _page
            End Get
            Set(value As UltraTabPageControl)
                _page = value
                value.Tab = Me
            End Set
        End Property

        Public Property Text As String
            Get
                Return _page.Text
            End Get
            Set(value As String)
                _page.Text = value
            End Set
        End Property
    End Class

    Public Enum ViewStyle
        Office2007
    End Enum
End Namespace

Namespace Win.UltraWinTabs
    Public Enum TabCloseButtonLocation
        Tab
    End Enum

    Public Enum TabOrientation
        LeftTop
    End Enum
End Namespace
