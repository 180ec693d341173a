' Stands in for the commercial Infragistics control suite: a toolbars manager that shows the main menu
' bar's popup menus and the ribbon's application menu as a menu strip in the top dock area.
Namespace Win.UltraWinToolbars
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Friend ReadOnly DockAreas As New List(Of UltraToolbarsDockArea)

        Public Event ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs)

        ''' <summary>
        ''' In this stub, these settings are kept but never read, unlike Infragistics, which applies
        ''' them to menus, styling and saved toolbar layouts.
        ''' </summary>
        Public Property AlwaysShowMenusExpanded As DefaultableBoolean
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type
        Public Property ImageTransparentColor As Color
        Public Property MenuAnimationStyle As MenuAnimationStyle
        Public ReadOnly Property MenuSettings As New MenuSettings
        Public Property Office2007UICompatibility As Boolean
        Public ReadOnly Property Ribbon As New Ribbon
        Public Property SaveSettingsFormat As SaveSettingsFormat
        Public Property SettingsKey As String
        Public Property ShowFullMenusDelay As Integer
        Public Property Style As ToolbarStyle
        Public ReadOnly Property Toolbars As New List(Of UltraToolbar)
        Public ReadOnly Property Tools As New List(Of ToolBase)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' In this stub, EndInit builds all that is shown: one menu strip in the top dock area,
        ''' holding the ribbon's application menu as a "Menu" item followed by the main menu bar's
        ''' tools, while other toolbars show nothing. Infragistics instead draws the ribbon with its
        ''' application menu button and every toolbar in its own dock area.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim strip As New MenuStrip
            If Ribbon.Visible Then
                Dim app As New ToolStripMenuItem("Menu", Ribbon.ApplicationMenuButtonImage)
                For Each tool In Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.Concat(Ribbon.ApplicationMenu.ToolAreaRight.NonInheritedTools)
                    app.DropDownItems.Add(MakeItem(tool))
                Next
                strip.Items.Add(app)
            End If
            For Each bar In Toolbars.Where(Function(t) t.IsMainMenuBar)
                For Each tool In bar.NonInheritedTools
                    strip.Items.Add(MakeItem(tool))
                Next
            Next
            Dim top = DockAreas.First(Function(a) a.DockedPosition = DockedPosition.Top)
            top.Controls.Add(strip)
            top.Height = strip.Height
        End Sub

        ' A tool in a menu takes its caption, image and children from the root tool of the same key.
        Private Function MakeItem(ByVal tool As ToolBase) As ToolStripMenuItem
            Dim root = Tools.First(Function(t) t.Key = tool.Key)
            Dim look = If(root.SharedProps.AppearancesSmall.Appearance, root.SharedProps.AppearancesLarge.Appearance)
            Dim item As New ToolStripMenuItem(root.SharedProps.Caption, If(look Is Nothing, Nothing, look.Image))
            If TypeOf root Is PopupMenuTool Then
                For Each child In CType(root, PopupMenuTool).Tools
                    item.DropDownItems.Add(MakeItem(child))
                Next
            ElseIf TypeOf root Is LabelTool Then
                item.Enabled = False
            Else
                AddHandler item.Click, Sub() RaiseEvent ToolClick(Me, New ToolClickEventArgs(root))
            End If
            Return item
        End Function
    End Class

    Public Class UltraToolbarsDockArea
        Inherits Control

        Private _position As DockedPosition
        Private _manager As UltraToolbarsManager

        Public Property InitialResizeAreaExtent As Integer

        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(value As DockedPosition)
                _position = value
                Dock = CType([Enum].Parse(GetType(DockStyle), value.ToString), DockStyle)
            End Set
        End Property

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(value As UltraToolbarsManager)
                _manager = value
                value.DockAreas.Add(Me)
            End Set
        End Property
    End Class

    Public Class MenuSettings
        Public Property IconAreaAppearance As Appearance
    End Class

    Public Class Ribbon
        Public ReadOnly Property ApplicationMenu As New ApplicationMenu
        Public Property ApplicationMenuButtonImage As Image
        Public Property Visible As Boolean
    End Class

    Public Class ApplicationMenu
        Public ReadOnly Property ToolAreaLeft As New ToolArea
        Public ReadOnly Property ToolAreaRight As New ToolArea
    End Class

    Public Class ToolArea
        Public ReadOnly Property NonInheritedTools As New List(Of ToolBase)
    End Class

    Public Class UltraToolbar
        Public ReadOnly Property Key As String
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property IsMainMenuBar As Boolean
        Public ReadOnly Property NonInheritedTools As New List(Of ToolBase)
        Public Property Text As String

        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    Public MustInherit Class ToolBase
        Public ReadOnly Property Key As String
        Public ReadOnly Property SharedProps As New ToolProps

        Protected Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    Public Class ButtonTool
        Inherits ToolBase

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class LabelTool
        Inherits ToolBase

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase

        Public ReadOnly Property Tools As New List(Of ToolBase)

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class ToolProps
        Public Property Caption As String
        Public ReadOnly Property AppearancesSmall As New AppearanceHolder
        Public ReadOnly Property AppearancesLarge As New AppearanceHolder
        Public Property DisplayStyle As ToolDisplayStyle
    End Class

    Public Class AppearanceHolder
        Public Property Appearance As Appearance
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tool As ToolBase

        Public Sub New(ByVal tool As ToolBase)
            Me.Tool = tool
        End Sub
    End Class

    Public Enum DockedPosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum MenuAnimationStyle
        Slide
    End Enum

    Public Enum ToolbarStyle
        Office2007
    End Enum

    Public Enum ToolDisplayStyle
        ImageOnlyOnToolbars
    End Enum
End Namespace
