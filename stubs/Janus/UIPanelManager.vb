' Stand-in for the Janus Windows Forms controls: the manager that docks, floats, auto-hides,
' closes and moves the panels of a form, applies its settings and raises the panel events.
Namespace Janus.Windows.UI.Dock

    Public Class UIPanelManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly infos As New Dictionary(Of Guid, PanelInfo)
        Private ReadOnly strips As New Dictionary(Of PanelDockStyle, AutoHideStrip)
        Private m_visualStyle As PanelVisualStyle = PanelVisualStyle.Office2003
        Private m_defaultTabGroupStyle As TabGroupStyle = TabGroupStyle.Office2003
        Private m_useThemes As Boolean = True

        ''' <summary>
        ''' True once EndInit has laid the panels out; from then on changes show at once and the
        ''' panel events are raised.
        ''' </summary>
        Friend IsLive As Boolean
        ''' <summary>
        ''' A drop this close to an edge of the window docks the panel at that edge.
        ''' </summary>
        Private Const EdgeWidth As Integer = 24
        Friend ActivePanel As UIPanelBase

        Public Event PanelActivated As EventHandler(Of PanelActionEventArgs)
        Public Event PanelDeactivate As EventHandler(Of PanelActionEventArgs)
        Public Event GroupSelectedPanelChanging As EventHandler(Of GroupSelectedPanelChangingEventArgs)
        Public Event GroupSelectedPanelChanged As EventHandler(Of GroupSelectedPanelChangedEventArgs)
        Public Event PanelAutoHideChanging As EventHandler(Of PanelActionCancelEventArgs)
        Public Event PanelAutoHideChanged As EventHandler(Of PanelActionEventArgs)
        Public Event PanelClosedChanging As EventHandler(Of PanelActionCancelEventArgs)
        Public Event PanelClosedChanged As EventHandler(Of PanelActionEventArgs)
        Public Event PanelStartDrag As EventHandler(Of PanelActionCancelEventArgs)
        Public Event PanelDrop As EventHandler(Of PanelDragDropEventArgs)

        Public Sub New()
            MyBase.New()
            Me.Panels = New UIPanelCollection(AddressOf Me.PanelAdded, AddressOf Me.PanelRemoved)
            Me.DefaultPanelSettings = New PanelSettings(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' The form (or other container) whose edges the panels dock at.
        ''' </summary>
        Public Property ContainerControl As ContainerControl
        Public ReadOnly Property Panels As UIPanelCollection
        Public ReadOnly Property DefaultPanelSettings As PanelSettings
        Public Property ImageList As ImageList
        Public Property LargeImageList As ImageList

        Public Property VisualStyle As PanelVisualStyle
            Get
                Return Me.m_visualStyle
            End Get
            Set(ByVal value As PanelVisualStyle)
                Me.m_visualStyle = value
                Me.UpdateAll()
            End Set
        End Property

        Public Property DefaultTabGroupStyle As TabGroupStyle
            Get
                Return Me.m_defaultTabGroupStyle
            End Get
            Set(ByVal value As TabGroupStyle)
                Me.m_defaultTabGroupStyle = value
                Me.UpdateAll()
            End Set
        End Property

        ''' <summary>
        ''' True draws the caption buttons themed, False flat.
        ''' </summary>
        Public Property UseThemes As Boolean
            Get
                Return Me.m_useThemes
            End Get
            Set(ByVal value As Boolean)
                Me.m_useThemes = value
                Me.UpdateAll()
            End Set
        End Property

        Friend Function Scheme() As ColorScheme
            Select Case Me.m_visualStyle
                Case PanelVisualStyle.OfficeXP
                    Return New ColorScheme(SystemColors.Control, SystemColors.Control, SystemColors.ControlText,
                        Color.FromArgb(182, 189, 210), Color.FromArgb(182, 189, 210), SystemColors.ControlText,
                        SystemColors.Control, SystemColors.ControlDark)
                Case PanelVisualStyle.VisualStudio2005
                    Return New ColorScheme(Color.FromArgb(204, 199, 186), Color.FromArgb(204, 199, 186), Color.Black,
                        Color.FromArgb(59, 128, 237), Color.FromArgb(49, 106, 197), Color.White,
                        Color.FromArgb(252, 252, 249), Color.FromArgb(127, 157, 185))
                Case Else
                    Return New ColorScheme(Color.FromArgb(227, 239, 255), Color.FromArgb(135, 173, 228), Color.Black,
                        Color.FromArgb(255, 242, 200), Color.FromArgb(255, 212, 151), Color.Black,
                        Color.FromArgb(216, 228, 248), Color.FromArgb(0, 45, 150))
            End Select
        End Function

        ''' <summary>
        ''' Every panel and group, those inside groups too.
        ''' </summary>
        Friend Function AllPanels() As List(Of UIPanelBase)
            Dim all As New List(Of UIPanelBase)
            Dim pending As New Queue(Of UIPanelBase)(Me.Panels)
            Do While pending.Count > 0
                Dim p As UIPanelBase = pending.Dequeue()
                all.Add(p)
                If TypeOf p Is UIPanelGroup Then
                    For Each child As UIPanelBase In CType(p, UIPanelGroup).Panels
                        pending.Enqueue(child)
                    Next
                End If
            Loop
            Return all
        End Function

        Friend Sub UpdateAll()
            If Not Me.IsLive Then Return
            For Each p As UIPanelBase In Me.Panels
                p.UpdateLook()
            Next
            For Each strip As AutoHideStrip In Me.strips.Values
                strip.Invalidate()
            Next
        End Sub

#Region "Panel layout information"

        ''' <summary>
        ''' Where a panel goes, found by its Id: dock edge and size, group style, parent group and
        ''' floating bounds; InUse tells which state it starts in.
        ''' </summary>
        Private Class PanelInfo
            Public DockStyle As Nullable(Of PanelDockStyle)
            Public Size As Size
            Public GroupStyle As Nullable(Of PanelGroupStyle)
            Public StaticGroup As Boolean
            Public ParentId As Guid
            Public FloatBounds As Rectangle
            Public Floating As Boolean
        End Class

        Private Function Info(ByVal id As Guid) As PanelInfo
            If Not Me.infos.ContainsKey(id) Then Me.infos(id) = New PanelInfo
            Return Me.infos(id)
        End Function

        Public Sub BeginPanelInfo()
            Me.infos.Clear()
        End Sub

        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal groupStyle As PanelGroupStyle, ByVal dockStyle As PanelDockStyle, ByVal staticGroup As Boolean, ByVal size As Size, ByVal inUse As Boolean)
            Me.AddDockPanelInfo(id, dockStyle, size, inUse)
            Me.Info(id).GroupStyle = groupStyle
            Me.Info(id).StaticGroup = staticGroup
        End Sub

        ''' <summary>
        ''' This stub ignores the size argument, so a panel inside a group gets no size of its own
        ''' from the panel info; Janus applies that size to the panel within its group.
        ''' </summary>
        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal parentId As Guid, ByVal size As Integer, ByVal inUse As Boolean)
            Me.Info(id).ParentId = parentId
        End Sub

        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal dockStyle As PanelDockStyle, ByVal size As Size, ByVal inUse As Boolean)
            Dim i As PanelInfo = Me.Info(id)
            i.DockStyle = dockStyle
            i.Size = size
            If inUse Then i.Floating = False
        End Sub

        Public Sub AddFloatingPanelInfo(ByVal id As Guid, ByVal groupStyle As PanelGroupStyle, ByVal staticGroup As Boolean, ByVal location As Point, ByVal size As Size, ByVal inUse As Boolean)
            Me.AddFloatingPanelInfo(id, location, size, inUse)
            Me.Info(id).GroupStyle = groupStyle
            Me.Info(id).StaticGroup = staticGroup
        End Sub

        Public Sub AddFloatingPanelInfo(ByVal id As Guid, ByVal location As Point, ByVal size As Size, ByVal inUse As Boolean)
            Dim i As PanelInfo = Me.Info(id)
            i.FloatBounds = New Rectangle(location, size)
            If inUse Then i.Floating = True
        End Sub

        ''' <summary>
        ''' Gives each panel the information stored under its Id; an Id of no panel is ignored.
        ''' </summary>
        Public Sub EndPanelInfo()
            Dim all As List(Of UIPanelBase) = Me.AllPanels()
            For Each p As UIPanelBase In all
                Dim i As PanelInfo = Nothing
                If Not Me.infos.TryGetValue(p.Id, i) Then Continue For
                If i.DockStyle.HasValue Then
                    p.DockStyle = i.DockStyle.Value
                    p.Size = i.Size
                End If
                p.DockState = If(i.Floating, PanelDockState.Floating, PanelDockState.Docked)
                p.FloatBounds = i.FloatBounds
                Dim group As UIPanelGroup = TryCast(p, UIPanelGroup)
                If group IsNot Nothing AndAlso i.GroupStyle.HasValue Then
                    group.GroupStyle = i.GroupStyle.Value
                    group.StaticGroup = i.StaticGroup
                End If
                Dim parent As UIPanelGroup = TryCast(all.FirstOrDefault(Function(x) x.Id = i.ParentId), UIPanelGroup)
                If parent IsNot Nothing AndAlso p.ParentGroup IsNot parent Then
                    If p.ParentGroup Is Nothing Then Me.Panels.Remove(p) Else p.ParentGroup.Panels.Remove(p)
                    parent.Panels.Add(p)
                End If
            Next
        End Sub

#End Region

#Region "Placing panels"

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Lays out the panels that the designer added and applies the settings.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Me.IsLive = True
            For Each p As UIPanelBase In Me.Panels.ToList()
                Me.Place(p)
            Next
        End Sub

        Private Sub PanelAdded(ByVal panel As UIPanelBase)
            panel.OwnManager = Me
            If Me.IsLive Then Me.Place(panel)
        End Sub

        Private Sub PanelRemoved(ByVal panel As UIPanelBase)
            Me.Unplace(panel)
            panel.OwnManager = Nothing
        End Sub

        Private Shared Function ToDock(ByVal style As PanelDockStyle) As DockStyle
            Select Case style
                Case PanelDockStyle.Top
                    Return DockStyle.Top
                Case PanelDockStyle.Left
                    Return DockStyle.Left
                Case PanelDockStyle.Right
                    Return DockStyle.Right
                Case PanelDockStyle.Bottom
                    Return DockStyle.Bottom
                Case Else
                    Return DockStyle.Fill
            End Select
        End Function

        ''' <summary>
        ''' True for the left and right edges, across which a panel's depth is its width.
        ''' </summary>
        Friend Shared Function IsSide(ByVal edge As PanelDockStyle) As Boolean
            Return edge = PanelDockStyle.Left OrElse edge = PanelDockStyle.Right
        End Function

        ''' <summary>
        ''' Shows a panel of the manager's own by its dock state: docked at its edge, with a
        ''' splitter where AllowResize allows, on its edge's auto-hide strip, or floating in a
        ''' tool window of its own.
        ''' </summary>
        Friend Sub Place(ByVal panel As UIPanelBase)
            Dim c As ContainerControl = Me.ContainerControl
            If panel.IsClosed Then Return
            If panel.DockState = PanelDockState.Floating Then
                Me.Float(panel)
            ElseIf panel.AutoHide AndAlso panel.DockStyle <> PanelDockStyle.Fill Then
                panel.Visible = False
                panel.Dock = DockStyle.None
                c.Controls.Add(panel)
                Me.Strip(panel.DockStyle).Add(panel)
            Else
                panel.Dock = ToDock(panel.DockStyle)
                panel.Visible = True
                If panel.Parent IsNot c Then c.Controls.Add(panel)
                If panel.DockIndex >= 0 Then c.Controls.SetChildIndex(panel, Math.Min(panel.DockIndex, c.Controls.Count - 1))
                panel.DockIndex = -1
                If panel.DockStyle = PanelDockStyle.Fill Then
                    c.Controls.SetChildIndex(panel, 0)
                ElseIf UIPanelBase.Allows(panel.AllowResize) Then
                    panel.Splitter = New Splitter With {.Dock = panel.Dock, .BackColor = SystemColors.Control}
                    c.Controls.Add(panel.Splitter)
                    c.Controls.SetChildIndex(panel.Splitter, c.Controls.GetChildIndex(panel))
                End If
            End If
            ' The strips stay at the outer edges.
            For Each strip As AutoHideStrip In Me.strips.Values
                c.Controls.SetChildIndex(strip, c.Controls.Count - 1)
            Next
            panel.UpdateLook()
        End Sub

        Friend Sub Unplace(ByVal panel As UIPanelBase)
            If panel.Splitter IsNot Nothing Then
                panel.Splitter.Dispose()
                panel.Splitter = Nothing
            End If
            For Each strip As AutoHideStrip In Me.strips.Values
                strip.Remove(panel)
            Next
            If panel.Parent IsNot Nothing Then panel.Parent.Controls.Remove(panel)
            If panel.FloatWindow IsNot Nothing Then
                panel.FloatWindow.Dispose()
                panel.FloatWindow = Nothing
            End If
            panel.Visible = True
        End Sub

        Private Sub Float(ByVal panel As UIPanelBase)
            Dim owner As Form = Me.ContainerControl.FindForm()
            Dim bounds As Rectangle = panel.FloatBounds
            If bounds.Width <= 0 OrElse bounds.Height <= 0 Then
                bounds = New Rectangle(owner.Left + (owner.Width - panel.Width) \ 2, owner.Top + (owner.Height - panel.Height) \ 2, panel.Width, panel.Height)
            End If
            Dim window As New Form With {.FormBorderStyle = FormBorderStyle.SizableToolWindow, .ShowInTaskbar = False,
                .Text = panel.Text, .StartPosition = FormStartPosition.Manual, .Bounds = bounds}
            ' The tool window's own close button closes the panel.
            AddHandler window.FormClosing, Sub(sender As Object, e As FormClosingEventArgs)
                                                If e.CloseReason = CloseReason.UserClosing Then
                                                    e.Cancel = True
                                                    Me.ClosePanel(panel)
                                                End If
                                            End Sub
            panel.Dock = DockStyle.Fill
            window.Controls.Add(panel)
            panel.FloatWindow = window
            window.Show(owner)
        End Sub

        Private Function Strip(ByVal edge As PanelDockStyle) As AutoHideStrip
            If Not Me.strips.ContainsKey(edge) Then
                Dim s As New AutoHideStrip(Me, edge) With {.Dock = ToDock(edge)}
                Me.strips(edge) = s
                Me.ContainerControl.Controls.Add(s)
            End If
            Return Me.strips(edge)
        End Function

#End Region

#Region "User actions"

        Friend Sub Activate(ByVal panel As UIPanelBase)
            If panel Is Me.ActivePanel Then Return
            Dim old As UIPanelBase = Me.ActivePanel
            Me.ActivePanel = panel
            ' An auto-hidden panel slides back in when another one is used.
            For Each strip As AutoHideStrip In Me.strips.Values
                strip.SlideIn(panel)
            Next
            If old IsNot Nothing Then
                Me.RepaintCaptions(old)
                RaiseEvent PanelDeactivate(Me, New PanelActionEventArgs(old))
            End If
            Me.RepaintCaptions(panel)
            RaiseEvent PanelActivated(Me, New PanelActionEventArgs(panel))
        End Sub

        Private Sub RepaintCaptions(ByVal panel As UIPanelBase)
            Do While panel IsNot Nothing
                panel.Caption.Invalidate()
                panel = panel.ParentGroup
            Loop
        End Sub

        Friend Sub OnGroupSelectedPanelChanging(ByVal e As GroupSelectedPanelChangingEventArgs)
            RaiseEvent GroupSelectedPanelChanging(Me, e)
        End Sub

        Friend Sub OnGroupSelectedPanelChanged(ByVal e As GroupSelectedPanelChangedEventArgs)
            RaiseEvent GroupSelectedPanelChanged(Me, e)
        End Sub

        Friend Sub SetAutoHide(ByVal panel As UIPanelBase, ByVal value As Boolean)
            Dim e As New PanelActionCancelEventArgs(panel)
            RaiseEvent PanelAutoHideChanging(Me, e)
            If e.Cancel Then Return
            panel.StoreAutoHide(value)
            If Me.Panels.Contains(panel) Then
                If value AndAlso panel.Parent Is Me.ContainerControl Then panel.DockIndex = Me.ContainerControl.Controls.GetChildIndex(If(panel.Splitter, CType(panel, Control)))
                Me.Unplace(panel)
                Me.Place(panel)
            End If
            RaiseEvent PanelAutoHideChanged(Me, New PanelActionEventArgs(panel))
        End Sub

        Friend Sub ClosePanel(ByVal panel As UIPanelBase)
            Dim e As New PanelActionCancelEventArgs(panel)
            RaiseEvent PanelClosedChanging(Me, e)
            If e.Cancel Then Return
            panel.IsClosed = True
            If panel.ParentGroup IsNot Nothing Then
                panel.ParentGroup.PanelClosed(panel)
            Else
                Me.Unplace(panel)
                panel.Visible = False
            End If
            RaiseEvent PanelClosedChanged(Me, New PanelActionEventArgs(panel))
        End Sub

        ''' <summary>
        ''' Raises PanelStartDrag where the panel's AllowPanelDrag allows a drag; False stops it.
        ''' </summary>
        Friend Function StartDrag(ByVal panel As UIPanelBase) As Boolean
            If Not UIPanelBase.Allows(panel.AllowPanelDrag) Then Return False
            Dim e As New PanelActionCancelEventArgs(panel)
            RaiseEvent PanelStartDrag(Me, e)
            Return Not e.Cancel
        End Function

        ''' <summary>
        ''' Drops a dragged panel: near an edge of the window it docks there; onto a group that
        ''' allows drops it joins that group, onto a panel that allows them the two become a tab
        ''' group in its place; elsewhere in the window it docks at the nearest edge, as deep as it
        ''' was across the edge it left; outside it floats there. A group left empty goes unless it
        ''' is static.
        ''' </summary>
        Friend Sub DropPanel(ByVal panel As UIPanelBase, ByVal screenPoint As Point)
            Dim c As ContainerControl = Me.ContainerControl
            Dim oldGroup As UIPanelGroup = panel.ParentGroup
            Dim old As UIPanelBase = If(oldGroup, panel)
            Dim keepsDepth As Boolean = old.DockState = PanelDockState.Docked AndAlso old.DockStyle <> PanelDockStyle.Fill
            Dim depth As Integer = If(IsSide(old.DockStyle), panel.Width, panel.Height)
            Dim pt As Point = c.PointToClient(screenPoint)
            Dim area As Rectangle = c.ClientRectangle
            Dim distances() As Integer = {pt.Y - area.Top, pt.X - area.Left, area.Right - pt.X, area.Bottom - pt.Y}
            Dim target As UIPanelBase = Nothing
            If TypeOf panel Is UIPanel AndAlso distances.Min() > EdgeWidth Then
                target = Me.Panels.FirstOrDefault(
                    Function(p) p IsNot panel AndAlso p IsNot oldGroup AndAlso Not p.IsClosed AndAlso p.Visible AndAlso p.Parent IsNot Nothing AndAlso
                        UIPanelBase.Allows(p.AllowPanelDrop) AndAlso p.RectangleToScreen(p.ClientRectangle).Contains(screenPoint))
            End If
            If oldGroup IsNot Nothing Then oldGroup.Panels.Remove(panel) Else Me.Panels.Remove(panel)
            panel.StoreAutoHide(False)
            Dim group As UIPanelGroup = TryCast(target, UIPanelGroup)
            If target IsNot Nothing AndAlso group Is Nothing Then
                group = New UIPanelGroup With {.DockStyle = target.DockStyle, .DockState = target.DockState, .Size = target.Size, .FloatBounds = target.FindForm().Bounds}
                If target.Parent Is c Then group.DockIndex = c.Controls.GetChildIndex(If(target.Splitter, CType(target, Control)))
                Me.Panels.Remove(target)
                group.Panels.Add(target)
                Me.Panels.Add(group)
            End If
            If group IsNot Nothing Then
                group.Panels.Add(panel)
                group.SelectedPanel = panel
            Else
                If area.Contains(pt) Then
                    panel.DockStyle = CType(Array.IndexOf(distances, distances.Min()), PanelDockStyle)
                    If keepsDepth Then panel.Size = If(IsSide(panel.DockStyle), New Size(depth, panel.Height), New Size(panel.Width, depth))
                    panel.DockState = PanelDockState.Docked
                Else
                    panel.DockState = PanelDockState.Floating
                    panel.FloatBounds = New Rectangle(screenPoint, panel.Size)
                End If
                Me.Panels.Add(panel)
            End If
            If oldGroup IsNot Nothing AndAlso oldGroup.Panels.Count = 0 AndAlso Not oldGroup.StaticGroup Then Me.Panels.Remove(oldGroup)
            RaiseEvent PanelDrop(Me, New PanelDragDropEventArgs(panel))
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The strip at a window edge that holds a tab for each auto-hidden panel of that edge; a
    ''' click on a tab slides its panel out over the window, or back in.
    ''' </summary>
    Friend Class AutoHideStrip
        Inherits Control

        Private ReadOnly manager As UIPanelManager
        Private ReadOnly edge As PanelDockStyle
        Friend ReadOnly Panels As New List(Of UIPanelBase)

        Public Sub New(ByVal manager As UIPanelManager, ByVal edge As PanelDockStyle)
            MyBase.New()
            Me.manager = manager
            Me.edge = edge
            Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Me.Size = New Size(24, 24)
            Me.Visible = False
        End Sub

        Private ReadOnly Property Vertical As Boolean
            Get
                Return UIPanelManager.IsSide(Me.edge)
            End Get
        End Property

        Friend Sub Add(ByVal panel As UIPanelBase)
            If Not Me.Panels.Contains(panel) Then Me.Panels.Add(panel)
            Me.Visible = True
            Me.Invalidate()
        End Sub

        Friend Sub Remove(ByVal panel As UIPanelBase)
            If Me.Panels.Remove(panel) Then
                Me.Visible = Me.Panels.Count > 0
                Me.Invalidate()
            End If
        End Sub

        Friend Function TabBounds(ByVal index As Integer) As Rectangle
            Dim offset As Integer = 2
            For i As Integer = 0 To index
                Dim length As Integer = TextRenderer.MeasureText(Me.Panels(i).Text, Me.Font).Width + 28
                If i = index Then
                    Return If(Me.Vertical, New Rectangle(1, offset, Me.Width - 2, length), New Rectangle(offset, 1, length, Me.Height - 2))
                End If
                offset += length + 2
            Next
            Return Rectangle.Empty
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim scheme As ColorScheme = Me.manager.Scheme()
            e.Graphics.Clear(scheme.Back)
            For i As Integer = 0 To Me.Panels.Count - 1
                Dim p As UIPanelBase = Me.Panels(i)
                Dim r As Rectangle = Me.TabBounds(i)
                Using b As New SolidBrush(If(p.Visible, scheme.Active1, scheme.Caption1)), pen As New Pen(scheme.Border)
                    e.Graphics.FillRectangle(b, r)
                    e.Graphics.DrawRectangle(pen, r)
                End Using
                Dim images As ImageList = Me.manager.ImageList
                If images IsNot Nothing AndAlso p.ImageIndex >= 0 AndAlso p.ImageIndex < images.Images.Count Then
                    images.Draw(e.Graphics, r.X + 3, r.Y + 3, p.ImageIndex)
                End If
                Dim state As Drawing2D.GraphicsState = e.Graphics.Save()
                Dim textArea As New Rectangle(r.X + 22, r.Y, r.Width - 22, r.Height)
                If Me.Vertical Then
                    e.Graphics.TranslateTransform(r.Right, r.Y + 22)
                    e.Graphics.RotateTransform(90)
                    textArea = New Rectangle(0, 0, r.Height - 22, r.Width)
                End If
                Using format As New StringFormat With {.LineAlignment = StringAlignment.Center}
                    e.Graphics.DrawString(p.Text, Me.Font, SystemBrushes.ControlText, textArea, format)
                End Using
                e.Graphics.Restore(state)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For i As Integer = 0 To Me.Panels.Count - 1
                If Me.TabBounds(i).Contains(e.Location) Then Me.Slide(Me.Panels(i))
            Next
        End Sub

        ''' <summary>
        ''' Shows the panel beside the strip, over the window, or hides it again.
        ''' </summary>
        Friend Sub Slide(ByVal panel As UIPanelBase)
            If panel.Visible Then
                panel.Visible = False
            Else
                Dim area As Rectangle = Me.Bounds
                Select Case Me.edge
                    Case PanelDockStyle.Left
                        panel.Bounds = New Rectangle(area.Right, area.Top, panel.Width, area.Height)
                    Case PanelDockStyle.Right
                        panel.Bounds = New Rectangle(area.Left - panel.Width, area.Top, panel.Width, area.Height)
                    Case PanelDockStyle.Top
                        panel.Bounds = New Rectangle(area.Left, area.Bottom, area.Width, panel.Height)
                    Case Else
                        panel.Bounds = New Rectangle(area.Left, area.Top - panel.Height, area.Width, panel.Height)
                End Select
                panel.Visible = True
                panel.BringToFront()
                panel.Activate()
            End If
            Me.Invalidate()
        End Sub

        Friend Sub SlideIn(ByVal active As UIPanelBase)
            For Each p As UIPanelBase In Me.Panels
                If p.Visible AndAlso p IsNot active AndAlso Not (TypeOf p Is UIPanelGroup AndAlso CType(p, UIPanelGroup).Panels.Contains(active)) Then
                    p.Visible = False
                    Me.Invalidate()
                End If
            Next
        End Sub

    End Class

End Namespace
