' Stand-in for the Janus Windows Forms controls: the enums, event data and default settings of the
' docking panels, with the values that src/ reads and writes.
Namespace Janus.Windows.UI.Dock

    ''' <summary>
    ''' The edge a panel docks at.
    ''' </summary>
    Public Enum PanelDockStyle
        Top = 0
        Left = 1
        Right = 2
        Bottom = 3
        Fill = 4
    End Enum

    Public Enum PanelDockState
        Docked = 0
        Floating = 1
    End Enum

    ''' <summary>
    ''' How a group shows its panels: tiles show all at once, the others show the selected one.
    ''' </summary>
    Public Enum PanelGroupStyle
        HorizontalTiles = 0
        VerticalTiles = 1
        Tab = 2
        Outlook = 3
        TaskList = 4
    End Enum

    ''' <summary>
    ''' The look of a caption. Default takes the group's, then the manager's style.
    ''' </summary>
    Public Enum PanelCaptionStyle
        [Default] = 0
        NavBar = 1
        ToolBars = 2
        PropertyPage = 3
        VisualStudio = 4
        Gradient = 5
        Office2003 = 6
    End Enum

    ''' <summary>
    ''' Border and background of a panel's body. Default takes the manager's style.
    ''' </summary>
    Public Enum PanelInnerAreaStyle
        [Default] = 0
        ListBox = 1
        TreeView = 2
        WorkArea = 3
        ContainerControl = 4
        ColorSchemeBorder = 5
        Flat = 6
        Office2003 = 7
        WhiteSchemeBorder = 8
    End Enum

    Public Enum PanelVisualStyle
        Office2003 = 0
        OfficeXP = 1
        VisualStudio2005 = 2
    End Enum

    Public Enum TabGroupStyle
        Flat = 0
        VisualStudio2005 = 1
        Office2003 = 2
        VisualStudio = 3
    End Enum

    Public Enum TabDisplayMode
        TextAndImage = 0
    End Enum

    Public Enum PanelTextAlignment
        Near = 0
        Far = 1
    End Enum

    Public Enum PanelCaptionDisplayMode
        TextAndImage = 0
        Text = 1
    End Enum

    Public Enum ActiveCaptionMode
        UseActiveCaptionColors = 0
        UseInactiveCaptionColors = 1
    End Enum

    Public Class PanelActionEventArgs
        Inherits EventArgs

        Public Sub New(ByVal panel As UIPanelBase)
            Me.Panel = panel
        End Sub

        Public ReadOnly Property Panel As UIPanelBase
    End Class

    Public Class PanelActionCancelEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal panel As UIPanelBase)
            Me.Panel = panel
        End Sub

        Public ReadOnly Property Panel As UIPanelBase
    End Class

    Public Class PanelDragDropEventArgs
        Inherits PanelActionEventArgs

        Public Sub New(ByVal panel As UIPanelBase)
            MyBase.New(panel)
        End Sub
    End Class

    Public Class GroupSelectedPanelChangingEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal group As UIPanelGroup, ByVal panel As UIPanelBase)
            Me.PanelGroup = group
            Me.SelectedPanel = panel
        End Sub

        Public ReadOnly Property PanelGroup As UIPanelGroup
        ''' <summary>
        ''' The panel about to be shown; Nothing when the group is left with none.
        ''' </summary>
        Public ReadOnly Property SelectedPanel As UIPanelBase
    End Class

    Public Class GroupSelectedPanelChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal group As UIPanelGroup, ByVal panel As UIPanelBase)
            Me.PanelGroup = group
            Me.SelectedPanel = panel
        End Sub

        Public ReadOnly Property PanelGroup As UIPanelGroup
        Public ReadOnly Property SelectedPanel As UIPanelBase
    End Class

    ''' <summary>
    ''' The manager's settings for every panel that sets no value of its own; a change shows at once.
    ''' </summary>
    Public Class PanelSettings
        Private ReadOnly manager As UIPanelManager
        Private m_innerAreaStyle As PanelInnerAreaStyle = PanelInnerAreaStyle.ColorSchemeBorder
        Private m_captionStyle As PanelCaptionStyle = PanelCaptionStyle.VisualStudio
        Private m_activeCaptionMode As ActiveCaptionMode = ActiveCaptionMode.UseActiveCaptionColors
        Private m_closeButtonVisible As Boolean = True
        Private m_autoHideButtonVisible As Boolean = True

        Friend Sub New(ByVal manager As UIPanelManager)
            Me.manager = manager
        End Sub

        ''' <summary>
        ''' FormatStyle.FontBold makes the text of group tabs bold.
        ''' </summary>
        Public ReadOnly Property TabStateStyles As New StateStyles

        Public Property InnerAreaStyle As PanelInnerAreaStyle
            Get
                Return Me.m_innerAreaStyle
            End Get
            Set(ByVal value As PanelInnerAreaStyle)
                Me.m_innerAreaStyle = value
                Me.manager.UpdateAll()
            End Set
        End Property

        Public Property CaptionStyle As PanelCaptionStyle
            Get
                Return Me.m_captionStyle
            End Get
            Set(ByVal value As PanelCaptionStyle)
                Me.m_captionStyle = value
                Me.manager.UpdateAll()
            End Set
        End Property

        Public Property ActiveCaptionMode As ActiveCaptionMode
            Get
                Return Me.m_activeCaptionMode
            End Get
            Set(ByVal value As ActiveCaptionMode)
                Me.m_activeCaptionMode = value
                Me.manager.UpdateAll()
            End Set
        End Property

        Public Property CloseButtonVisible As Boolean
            Get
                Return Me.m_closeButtonVisible
            End Get
            Set(ByVal value As Boolean)
                Me.m_closeButtonVisible = value
                Me.manager.UpdateAll()
            End Set
        End Property

        Public Property AutoHideButtonVisible As Boolean
            Get
                Return Me.m_autoHideButtonVisible
            End Get
            Set(ByVal value As Boolean)
                Me.m_autoHideButtonVisible = value
                Me.manager.UpdateAll()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The panels of a manager or of a group; adding or removing one tells the owner.
    ''' </summary>
    Public Class UIPanelCollection
        Inherits System.Collections.ObjectModel.Collection(Of UIPanelBase)

        Private ReadOnly added As Action(Of UIPanelBase)
        Private ReadOnly removed As Action(Of UIPanelBase)

        Friend Sub New(ByVal added As Action(Of UIPanelBase), ByVal removed As Action(Of UIPanelBase))
            Me.added = added
            Me.removed = removed
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UIPanelBase)
            MyBase.InsertItem(index, item)
            Me.added(item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim item As UIPanelBase = Me(index)
            MyBase.RemoveItem(index)
            Me.removed(item)
        End Sub
    End Class

    ''' <summary>
    ''' The colours of one visual style: caption gradient and text, the same for the active
    ''' caption, the panels' background and their border.
    ''' </summary>
    Friend Class ColorScheme
        Public Caption1, Caption2, CaptionText, Active1, Active2, ActiveText, Back, Border As Color

        Public Sub New(ByVal ParamArray colors() As Color)
            Me.Caption1 = colors(0) : Me.Caption2 = colors(1) : Me.CaptionText = colors(2)
            Me.Active1 = colors(3) : Me.Active2 = colors(4) : Me.ActiveText = colors(5)
            Me.Back = colors(6) : Me.Border = colors(7)
        End Sub
    End Class

End Namespace
