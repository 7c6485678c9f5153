' Stand-in for the Janus Windows Forms controls: what panels and groups share, a caption (image,
' text, close, auto-hide and pick buttons, drag by the mouse) over a body.
Namespace Janus.Windows.UI.Dock

    Public MustInherit Class UIPanelBase
        Inherits Panel
        Implements ISupportInitialize

        Friend ReadOnly Caption As PanelCaption
        Friend ReadOnly Body As Panel
        Friend OwnManager As UIPanelManager
        Friend ParentGroup As UIPanelGroup
        Friend IsClosed As Boolean
        Friend Splitter As Splitter
        Friend FloatWindow As Form
        Friend FloatBounds As Rectangle
        ''' <summary>
        ''' Where among the window's docked controls the panel was before it was auto-hidden, so
        ''' that pinning it puts it back there; -1 docks it outside the others.
        ''' </summary>
        Friend DockIndex As Integer = -1
        Private m_autoHide As Boolean

        Protected Sub New()
            MyBase.New()
            Me.Body = New Panel With {.Dock = System.Windows.Forms.DockStyle.Fill}
            Me.Caption = New PanelCaption(Me)
            Me.Controls.Add(Me.Body)
            Me.Controls.Add(Me.Caption)
            Me.Size = New Size(200, 200)
        End Sub

        Public Property Id As Guid = Guid.NewGuid()
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property CaptionStyle As PanelCaptionStyle
        Public Property CaptionDisplayMode As PanelCaptionDisplayMode
        Public Property CaptionVisible As InheritableBoolean
        Public Property BorderPanel As InheritableBoolean
        Public Property InnerAreaStyle As PanelInnerAreaStyle
        Public Property TextAlignment As PanelTextAlignment
        Public Property AllowResize As InheritableBoolean
        Public Property AllowPanelDrop As InheritableBoolean
        Public Property AllowPanelDrag As InheritableBoolean
        Public Property DockStyle As PanelDockStyle = PanelDockStyle.Left
        Public Property DockState As PanelDockState

        ''' <summary>
        ''' An auto-hidden panel shrinks to a tab on the strip at its edge. Inside a group, the
        ''' group hides. Once the panel is in the manager, a change raises PanelAutoHideChanging
        ''' and PanelAutoHideChanged.
        ''' </summary>
        Public Property AutoHide As Boolean
            Get
                If Me.ParentGroup IsNot Nothing Then Return Me.ParentGroup.AutoHide
                Return Me.m_autoHide
            End Get
            Set(ByVal value As Boolean)
                If Me.ParentGroup IsNot Nothing Then
                    Me.ParentGroup.AutoHide = value
                ElseIf value <> Me.m_autoHide Then
                    If Me.Manager Is Nothing OrElse Not Me.Manager.IsLive Then
                        Me.m_autoHide = value
                    Else
                        Me.Manager.SetAutoHide(Me, value)
                    End If
                End If
            End Set
        End Property

        Friend Sub StoreAutoHide(ByVal value As Boolean)
            Me.m_autoHide = value
        End Sub

        Friend ReadOnly Property Manager As UIPanelManager
            Get
                If Me.ParentGroup IsNot Nothing Then Return Me.ParentGroup.Manager
                Return Me.OwnManager
            End Get
        End Property

        Friend Shared Function Allows(ByVal value As InheritableBoolean) As Boolean
            Return value <> InheritableBoolean.False
        End Function

        Friend Function EffectiveCaptionStyle() As PanelCaptionStyle
            If Me.CaptionStyle <> PanelCaptionStyle.Default Then Return Me.CaptionStyle
            If Me.ParentGroup IsNot Nothing Then Return Me.ParentGroup.EffectiveCaptionStyle()
            Return Me.Manager.DefaultPanelSettings.CaptionStyle
        End Function

        ''' <summary>
        ''' The panel whose image and text the caption shows.
        ''' </summary>
        Friend Overridable Function CaptionPanel() As UIPanelBase
            Return Me
        End Function

        ''' <summary>
        ''' The panel that a click into this one activates.
        ''' </summary>
        Friend Overridable Function ActivationTarget() As UIPanelBase
            Return Me
        End Function

        Friend Function IsActive() As Boolean
            Dim m As UIPanelManager = Me.Manager
            Return m IsNot Nothing AndAlso m.ActivePanel IsNot Nothing AndAlso m.ActivePanel Is Me.ActivationTarget()
        End Function

        Friend Sub Activate()
            If Me.Manager IsNot Nothing AndAlso Me.Manager.IsLive Then Me.Manager.Activate(Me.ActivationTarget())
        End Sub

        ''' <summary>
        ''' Applies the manager's settings and the panel's own to what it shows.
        ''' </summary>
        Friend Overridable Sub UpdateLook()
            Dim m As UIPanelManager = Me.Manager
            If m Is Nothing Then Return
            Me.BackColor = m.Scheme().Border
            Me.Padding = If(Allows(Me.BorderPanel), New Padding(1), Padding.Empty)
            Me.Caption.Visible = Allows(Me.CaptionVisible) AndAlso (Me.ParentGroup Is Nothing OrElse Me.ParentGroup.ShowsChildCaptions())
            Me.Caption.UpdateLook()
        End Sub

        ''' <summary>
        ''' The caption's text, which a property grid shows and edits too.
        ''' </summary>
        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Me.Caption.Invalidate()
            If Me.FloatWindow IsNot Nothing Then Me.FloatWindow.Text = Me.Text
            If Me.ParentGroup IsNot Nothing Then Me.ParentGroup.Caption.Invalidate()
        End Sub

        ' A click anywhere in the panel, on its own controls too, activates it.
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Me.Watch(e.Control)
        End Sub

        Private Sub Watch(ByVal c As Control)
            If TypeOf c Is UIPanelBase Then Return
            AddHandler c.MouseDown, AddressOf Me.ChildMouseDown
            AddHandler c.ControlAdded, AddressOf Me.ChildControlAdded
            For Each child As Control In c.Controls
                Me.Watch(child)
            Next
        End Sub

        Private Sub ChildControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs)
            Me.Watch(e.Control)
        End Sub

        Private Sub ChildMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Me.Activate()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Me.Activate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    ''' <summary>
    ''' A panel's caption: drawn in its caption style and the manager's colours, with the buttons
    ''' that close, auto-hide and (in a task list) pick the panel; dragging it moves the panel.
    ''' </summary>
    Friend Class PanelCaption
        Inherits Control

        Private ReadOnly owner As UIPanelBase
        Friend ReadOnly CloseButton As Button
        Friend ReadOnly AutoHideButton As Button
        Friend ReadOnly PickButton As Button
        Private dragStart As Nullable(Of Point)
        Private dragging As Boolean

        Public Sub New(ByVal owner As UIPanelBase)
            MyBase.New()
            Me.owner = owner
            Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Me.Dock = DockStyle.Top
            Me.PickButton = Me.AddButton("Pick", Glyph({New Point(1, 3), New Point(7, 3), New Point(4, 6), New Point(1, 3)}))
            Me.AutoHideButton = Me.AddButton("Auto Hide", Glyph({New Point(0, 4), New Point(3, 4), New Point(3, 1), New Point(8, 1), New Point(8, 7), New Point(3, 7), New Point(3, 4)}))
            Me.CloseButton = Me.AddButton("Close", Glyph({New Point(1, 1), New Point(7, 7), New Point(4, 4), New Point(7, 1), New Point(1, 7)}))
            AddHandler Me.CloseButton.Click, Sub() Me.owner.Manager.ClosePanel(Me.owner)
            AddHandler Me.AutoHideButton.Click, Sub() Me.owner.AutoHide = Not Me.owner.AutoHide
            AddHandler Me.PickButton.Click, AddressOf Me.ShowPickMenu
        End Sub

        Private Function AddButton(ByVal name As String, ByVal image As Image) As Button
            Dim b As New Button With {.AccessibleName = name, .Image = image, .Dock = DockStyle.Right, .Width = 18, .TabStop = False}
            Me.Controls.Add(b)
            Return b
        End Function

        ''' <summary>
        ''' A 9 by 9 button image: the line through the given points.
        ''' </summary>
        Private Shared Function Glyph(ByVal points() As Point) As Image
            Dim image As New Bitmap(9, 9)
            Using g As Graphics = Graphics.FromImage(image)
                g.DrawLines(Pens.Black, points)
            End Using
            Return image
        End Function

        Friend Sub UpdateLook()
            Dim m As UIPanelManager = Me.owner.Manager
            Dim settings As PanelSettings = m.DefaultPanelSettings
            Select Case Me.owner.EffectiveCaptionStyle()
                Case PanelCaptionStyle.NavBar
                    Me.Height = 28
                Case PanelCaptionStyle.ToolBars
                    Me.Height = 16
                Case PanelCaptionStyle.Office2003
                    Me.Height = 24
                Case PanelCaptionStyle.VisualStudio
                    Me.Height = 19
                Case Else
                    Me.Height = 22
            End Select
            Dim group As UIPanelGroup = TryCast(Me.owner, UIPanelGroup)
            Me.PickButton.Visible = group IsNot Nothing AndAlso group.GroupStyle = PanelGroupStyle.TaskList
            Me.CloseButton.Visible = settings.CloseButtonVisible
            Me.AutoHideButton.Visible = settings.AutoHideButtonVisible AndAlso Me.owner.FloatWindow Is Nothing
            For Each b As Button In New Button() {Me.PickButton, Me.AutoHideButton, Me.CloseButton}
                b.FlatStyle = If(m.UseThemes, FlatStyle.Standard, FlatStyle.Flat)
                b.UseVisualStyleBackColor = m.UseThemes
                b.BackColor = If(m.UseThemes, SystemColors.Control, m.Scheme().Caption1)
            Next
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim m As UIPanelManager = Me.owner.Manager
            If m Is Nothing Then Return
            Dim scheme As ColorScheme = m.Scheme()
            Dim active As Boolean = Me.owner.IsActive() AndAlso m.DefaultPanelSettings.ActiveCaptionMode = ActiveCaptionMode.UseActiveCaptionColors
            Dim c1 As Color = If(active, scheme.Active1, scheme.Caption1)
            Dim c2 As Color = If(active, scheme.Active2, scheme.Caption2)
            Dim textColor As Color = If(active, scheme.ActiveText, scheme.CaptionText)
            Dim r As Rectangle = Me.ClientRectangle
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim style As PanelCaptionStyle = Me.owner.EffectiveCaptionStyle()
            Dim fontStyle As FontStyle = FontStyle.Regular
            Dim fontSize As Single = Me.Font.Size
            Select Case style
                Case PanelCaptionStyle.VisualStudio, PanelCaptionStyle.ToolBars
                    Using b As New SolidBrush(c1)
                        e.Graphics.FillRectangle(b, r)
                    End Using
                    Using p As New Pen(scheme.Border)
                        e.Graphics.DrawRectangle(p, 0, 0, r.Width - 1, r.Height - 1)
                        If style = PanelCaptionStyle.ToolBars Then
                            For y As Integer = 3 To r.Height - 4 Step 3
                                e.Graphics.DrawLine(p, 3, y, 6, y)
                            Next
                            r.X += 8 : r.Width -= 8 : fontSize -= 1
                        End If
                    End Using
                Case PanelCaptionStyle.Gradient
                    Using b As New Drawing2D.LinearGradientBrush(r, c1, c2, Drawing2D.LinearGradientMode.Horizontal)
                        e.Graphics.FillRectangle(b, r)
                    End Using
                Case PanelCaptionStyle.PropertyPage
                    e.Graphics.FillRectangle(SystemBrushes.Window, r)
                    Using p As New Pen(c2, 2)
                        e.Graphics.DrawLine(p, 0, r.Height - 1, r.Width, r.Height - 1)
                    End Using
                    textColor = SystemColors.WindowText
                    fontStyle = FontStyle.Bold
                Case Else
                    Using b As New Drawing2D.LinearGradientBrush(r, c1, c2, Drawing2D.LinearGradientMode.Vertical)
                        e.Graphics.FillRectangle(b, r)
                    End Using
                    fontStyle = FontStyle.Bold
                    If style = PanelCaptionStyle.NavBar Then fontSize += 3
            End Select

            Dim shown As UIPanelBase = Me.owner.CaptionPanel()
            r.X += 3 : r.Width -= 3
            For Each b As Button In Me.Controls
                If b.Visible Then r.Width -= b.Width
            Next
            If shown.CaptionDisplayMode = PanelCaptionDisplayMode.TextAndImage AndAlso m.ImageList IsNot Nothing AndAlso
                shown.ImageIndex >= 0 AndAlso shown.ImageIndex < m.ImageList.Images.Count Then
                m.ImageList.Draw(e.Graphics, r.X, (r.Height - m.ImageList.ImageSize.Height) \ 2, shown.ImageIndex)
                r.X += m.ImageList.ImageSize.Width + 3 : r.Width -= m.ImageList.ImageSize.Width + 3
            End If
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            If Me.owner.TextAlignment = PanelTextAlignment.Far Then flags = flags Or TextFormatFlags.Right
            Using f As New Font(Me.Font.FontFamily, fontSize, fontStyle)
                TextRenderer.DrawText(e.Graphics, shown.Text, f, r, textColor, flags)
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then Me.dragStart = e.Location
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Not Me.dragStart.HasValue OrElse Me.dragging Then Return
            Dim moved As Size = Size.Subtract(New Size(e.Location), New Size(Me.dragStart.Value))
            If Math.Abs(moved.Width) < SystemInformation.DragSize.Width AndAlso Math.Abs(moved.Height) < SystemInformation.DragSize.Height Then Return
            Me.dragging = Me.owner.Manager.StartDrag(Me.owner)
            If Me.dragging Then
                Me.Cursor = Cursors.SizeAll
            Else
                Me.dragStart = Nothing
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim dropped As Boolean = Me.dragging
            Me.dragStart = Nothing
            Me.dragging = False
            Me.Cursor = Cursors.Default
            If dropped Then Me.owner.Manager.DropPanel(Me.owner, Me.PointToScreen(e.Location))
        End Sub

        Private Sub ShowPickMenu(ByVal sender As Object, ByVal e As EventArgs)
            Dim group As UIPanelGroup = CType(Me.owner, UIPanelGroup)
            Dim menu As New ContextMenuStrip
            For Each p As UIPanelBase In group.Panels
                If p.IsClosed Then Continue For
                Dim panel As UIPanelBase = p
                Dim item As New ToolStripMenuItem(p.Text) With {.Checked = p Is group.SelectedPanel}
                AddHandler item.Click, Sub() group.SelectPanel(panel)
                menu.Items.Add(item)
            Next
            menu.Show(Me.PickButton, New Point(0, Me.PickButton.Height))
        End Sub

    End Class

    ''' <summary>
    ''' The body of a panel, which holds its controls.
    ''' </summary>
    Public Class UIPanelInnerContainer
        Inherits Panel
    End Class

    Public Class UIPanel
        Inherits UIPanelBase

        Private m_innerContainer As UIPanelInnerContainer

        Public Sub New()
            MyBase.New()
            Me.InnerContainer = New UIPanelInnerContainer
        End Sub

        Public Property InnerContainer As UIPanelInnerContainer
            Get
                Return Me.m_innerContainer
            End Get
            Set(ByVal value As UIPanelInnerContainer)
                If Me.m_innerContainer IsNot Nothing Then Me.Body.Controls.Remove(Me.m_innerContainer)
                Me.m_innerContainer = value
                value.Dock = System.Windows.Forms.DockStyle.Fill
                Me.Body.Controls.Add(value)
            End Set
        End Property

        ''' <summary>
        ''' The inner area style, the panel's own or the manager's, gives the body its border and
        ''' background.
        ''' </summary>
        Friend Overrides Sub UpdateLook()
            MyBase.UpdateLook()
            Dim m As UIPanelManager = Me.Manager
            If m Is Nothing Then Return
            Dim style As PanelInnerAreaStyle = Me.InnerAreaStyle
            If style = PanelInnerAreaStyle.Default Then style = m.DefaultPanelSettings.InnerAreaStyle
            Dim scheme As ColorScheme = m.Scheme()
            Dim border As Color = scheme.Border
            Dim width As Integer = 1
            Dim back As Color = scheme.Back
            Select Case style
                Case PanelInnerAreaStyle.Flat
                    width = 0 : back = SystemColors.Control
                Case PanelInnerAreaStyle.Office2003
                    border = Color.FromArgb(0, 45, 150) : back = Color.FromArgb(227, 239, 255)
                Case PanelInnerAreaStyle.WhiteSchemeBorder
                    back = Color.White
                Case PanelInnerAreaStyle.ListBox
                    border = SystemColors.ControlDark : width = 2 : back = SystemColors.Window
                Case PanelInnerAreaStyle.TreeView
                    border = SystemColors.ControlDarkDark : back = SystemColors.Window
                Case PanelInnerAreaStyle.WorkArea
                    width = 0 : back = SystemColors.AppWorkspace
                Case PanelInnerAreaStyle.ContainerControl
                    border = SystemColors.ControlLight : width = 3 : back = SystemColors.Control
            End Select
            Me.Body.BackColor = border
            Me.Body.Padding = New Padding(width)
            Me.m_innerContainer.BackColor = back
        End Sub

    End Class

End Namespace
