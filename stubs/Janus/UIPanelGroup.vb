' Stand-in for the Janus Windows Forms controls: a group of panels shown by its group style.
Imports Janus.Windows.UI.Tab

Namespace Janus.Windows.UI.Dock

    ''' <summary>
    ''' Holds panels and shows them by GroupStyle: tiles show all at once; Tab, Outlook (a button
    ''' per panel) and TaskList (picked from the caption) show the selected one.
    ''' </summary>
    Public Class UIPanelGroup
        Inherits UIPanelBase

        Private m_groupStyle As PanelGroupStyle = PanelGroupStyle.Tab
        Private m_selectedPanel As UIPanelBase
        Private tabs As UITab
        Private rebuilding As Boolean

        Public Sub New()
            MyBase.New()
            Me.Panels = New UIPanelCollection(AddressOf Me.PanelAdded, AddressOf Me.PanelRemoved)
        End Sub

        Public ReadOnly Property Panels As UIPanelCollection

        ''' <summary>
        ''' A static group keeps its place when the last of its panels is dragged out.
        ''' </summary>
        Public Property StaticGroup As Boolean

        Public Property TabDisplay As TabDisplayMode

        Public Property GroupStyle As PanelGroupStyle
            Get
                Return Me.m_groupStyle
            End Get
            Set(ByVal value As PanelGroupStyle)
                Me.m_groupStyle = value
                Me.Rebuild()
            End Set
        End Property

        ''' <summary>
        ''' The panel shown; setting it raises GroupSelectedPanelChanging and, unless cancelled,
        ''' GroupSelectedPanelChanged.
        ''' </summary>
        Public Property SelectedPanel As UIPanelBase
            Get
                Return Me.m_selectedPanel
            End Get
            Set(ByVal value As UIPanelBase)
                Me.SelectPanel(value)
            End Set
        End Property

        Friend Function SelectPanel(ByVal panel As UIPanelBase) As Boolean
            If panel Is Me.m_selectedPanel Then Return True
            Dim m As UIPanelManager = Me.Manager
            Dim live As Boolean = m IsNot Nothing AndAlso m.IsLive
            If live Then
                Dim e As New GroupSelectedPanelChangingEventArgs(Me, panel)
                m.OnGroupSelectedPanelChanging(e)
                If e.Cancel Then Return False
            End If
            Me.m_selectedPanel = panel
            If Me.tabs IsNot Nothing AndAlso Me.m_groupStyle = PanelGroupStyle.Tab AndAlso panel IsNot Nothing Then
                ' A tab the user clicked is already shown (rebuilding is set while its Selecting runs).
                If Not Me.rebuilding Then
                    Me.rebuilding = True
                    Me.tabs.SelectedIndex = Me.OpenPanels().IndexOf(panel)
                    Me.rebuilding = False
                End If
                Me.Caption.Invalidate()
            Else
                Me.Rebuild()
            End If
            If live Then m.OnGroupSelectedPanelChanged(New GroupSelectedPanelChangedEventArgs(Me, panel))
            Return True
        End Function

        Friend Function ShowsChildCaptions() As Boolean
            Return Me.m_groupStyle = PanelGroupStyle.HorizontalTiles OrElse Me.m_groupStyle = PanelGroupStyle.VerticalTiles
        End Function

        Friend Overrides Function CaptionPanel() As UIPanelBase
            If Me.ShowsChildCaptions() OrElse Me.m_selectedPanel Is Nothing Then Return Me
            Return Me.m_selectedPanel
        End Function

        Friend Overrides Function ActivationTarget() As UIPanelBase
            If Me.m_selectedPanel Is Nothing Then Return Me
            Return Me.m_selectedPanel
        End Function

        Private Function OpenPanels() As List(Of UIPanelBase)
            Return Me.Panels.Where(Function(p) Not p.IsClosed).ToList()
        End Function

        Private Sub PanelAdded(ByVal panel As UIPanelBase)
            panel.ParentGroup = Me
            If Me.m_selectedPanel Is Nothing Then Me.m_selectedPanel = panel
            Me.Rebuild()
        End Sub

        Private Sub PanelRemoved(ByVal panel As UIPanelBase)
            panel.ParentGroup = Nothing
            Me.PanelClosed(panel)
        End Sub

        ''' <summary>
        ''' Takes a closed or removed panel out of view and shows the first open one instead.
        ''' </summary>
        Friend Sub PanelClosed(ByVal panel As UIPanelBase)
            If panel.Parent IsNot Nothing Then panel.Parent.Controls.Remove(panel)
            If panel Is Me.m_selectedPanel Then Me.SelectPanel(Me.OpenPanels().FirstOrDefault())
            Me.Rebuild()
        End Sub

        Friend Overrides Sub UpdateLook()
            MyBase.UpdateLook()
            Me.Rebuild()
        End Sub

        ''' <summary>
        ''' Lays the open panels out in the body as the group style shows them.
        ''' </summary>
        Friend Sub Rebuild()
            Dim m As UIPanelManager = Me.Manager
            If m Is Nothing OrElse Not m.IsLive OrElse Me.rebuilding Then Return
            Me.rebuilding = True
            Me.SuspendLayout()
            Dim open As List(Of UIPanelBase) = Me.OpenPanels()
            For Each p As UIPanelBase In open
                If p.Parent IsNot Nothing Then p.Parent.Controls.Remove(p)
                p.Dock = System.Windows.Forms.DockStyle.Fill
            Next
            Me.Body.Controls.Clear()
            Me.Body.BackColor = m.Scheme().Back
            Me.tabs = Nothing
            Select Case Me.m_groupStyle
                Case PanelGroupStyle.Tab
                    Me.tabs = New UITab With {.Dock = System.Windows.Forms.DockStyle.Fill, .Alignment = TabAlignment.Bottom,
                        .ImageList = m.ImageList, .FocusOnClick = False}
                    Me.tabs.GroupStyle = m.DefaultTabGroupStyle
                    Me.tabs.TabsStateStyles.FormatStyle.FontBold = m.DefaultPanelSettings.TabStateStyles.FormatStyle.FontBold
                    For Each p As UIPanelBase In open
                        Dim page As New TabPage(p.Text) With {.ImageIndex = p.ImageIndex}
                        page.Controls.Add(p)
                        Me.tabs.TabPages.Add(page)
                    Next
                    Me.tabs.SelectedIndex = open.IndexOf(Me.m_selectedPanel)
                    AddHandler Me.tabs.Selecting, AddressOf Me.TabSelecting
                    Me.Body.Controls.Add(Me.tabs)
                Case PanelGroupStyle.Outlook
                    For Each p As UIPanelBase In open
                        Dim panel As UIPanelBase = p
                        Dim button As New Button With {.Text = p.Text, .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 32,
                            .TextAlign = ContentAlignment.MiddleLeft, .ImageAlign = ContentAlignment.MiddleLeft,
                            .TextImageRelation = TextImageRelation.ImageBeforeText, .TabStop = False,
                            .FlatStyle = If(m.UseThemes, FlatStyle.Standard, FlatStyle.Flat)}
                        If p Is Me.m_selectedPanel Then button.Font = New Font(button.Font, FontStyle.Bold)
                        If m.LargeImageList IsNot Nothing AndAlso p.LargeImageIndex >= 0 AndAlso p.LargeImageIndex < m.LargeImageList.Images.Count Then
                            button.Image = m.LargeImageList.Images(p.LargeImageIndex)
                            button.Height = m.LargeImageList.ImageSize.Height + 8
                        End If
                        AddHandler button.Click, Sub() Me.SelectPanel(panel)
                        Me.Body.Controls.Add(button)
                    Next
                    Me.AddSelected()
                Case PanelGroupStyle.TaskList
                    Me.AddSelected()
                Case Else
                    Dim horizontal As Boolean = Me.m_groupStyle = PanelGroupStyle.HorizontalTiles
                    Dim table As New TableLayoutPanel With {.Dock = System.Windows.Forms.DockStyle.Fill,
                        .ColumnCount = If(horizontal, Math.Max(1, open.Count), 1), .RowCount = If(horizontal, 1, Math.Max(1, open.Count))}
                    For Each p As UIPanelBase In open
                        If horizontal Then
                            table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0! / open.Count))
                        Else
                            table.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0! / open.Count))
                        End If
                        table.Controls.Add(p)
                    Next
                    Me.Body.Controls.Add(table)
            End Select
            For Each p As UIPanelBase In open
                p.UpdateLook()
            Next
            Me.Caption.Invalidate()
            Me.ResumeLayout()
            Me.rebuilding = False
        End Sub

        Private Sub AddSelected()
            If Me.m_selectedPanel Is Nothing OrElse Me.m_selectedPanel.IsClosed Then Return
            Me.Body.Controls.Add(Me.m_selectedPanel)
            Me.Body.Controls.SetChildIndex(Me.m_selectedPanel, 0)
        End Sub

        Private Sub TabSelecting(ByVal sender As Object, ByVal e As TabControlCancelEventArgs)
            If Me.rebuilding OrElse e.TabPage Is Nothing Then Return
            Me.rebuilding = True
            e.Cancel = Not Me.SelectPanel(CType(e.TabPage.Controls(0), UIPanelBase))
            Me.rebuilding = False
            Me.Caption.Invalidate()
        End Sub

    End Class

End Namespace
