' Stand-in for the Janus Windows Forms controls: the tab control, drawn over Windows Forms' own.
Imports Janus.Windows.UI.Dock

Namespace Janus.Windows.UI.Tab

    Public Enum TabVisualStyle
        [Default] = 0
        FoxPro = 1
    End Enum

    ''' <summary>
    ''' A tab control whose tabs show their ImageList images, the selected tab in bold where
    ''' SelectedFormatStyle asks for it and the tab under the mouse in HotFormatStyle's colour.
    ''' </summary>
    Public Class UITab
        Inherits TabControl
        Implements ISupportInitialize

        Private hotIndex As Integer = -1
        Private m_focusOnClick As Boolean = True

        ''' <summary>
        ''' Set by a panel group that shows its panels as tabs: the manager's tab style for the look.
        ''' </summary>
        Friend GroupStyle As Nullable(Of TabGroupStyle)

        Public Sub New()
            MyBase.New()
            Me.DrawMode = TabDrawMode.OwnerDrawFixed
            Me.Padding = New Point(12, 4)
        End Sub

        ''' <summary>
        ''' VisualStyle is only stored: OnDrawItem never reads it, so in this stub a FoxPro tab
        ''' strip is drawn like a Default one, unlike the library's UITab, which draws its tabs in
        ''' the chosen visual style.
        ''' </summary>
        Public Property VisualStyle As TabVisualStyle

        Public ReadOnly Property TabsStateStyles As New StateStyles

        ''' <summary>
        ''' False keeps the focus where it is when a tab is clicked.
        ''' </summary>
        Public Property FocusOnClick As Boolean
            Get
                Return Me.m_focusOnClick
            End Get
            Set(ByVal value As Boolean)
                Me.m_focusOnClick = value
                Me.SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property

        ''' <summary>
        ''' A page that a designer adds to Controls and again to TabPages is held once.
        ''' </summary>
        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New OncePerPage(Me)
        End Function

        Private Class OncePerPage
            Inherits TabControl.ControlCollection

            Public Sub New(ByVal owner As UITab)
                MyBase.New(owner)
            End Sub

            Public Overrides Sub Add(ByVal value As Control)
                If Not Me.Contains(value) Then MyBase.Add(value)
            End Sub
        End Class

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            Dim page As TabPage = Me.TabPages(e.Index)
            Dim selected As Boolean = (e.Index = Me.SelectedIndex)
            Dim bounds As Rectangle = e.Bounds
            Dim back As Color = If(selected, SystemColors.Window, SystemColors.Control)
            Dim line As Color = Color.Empty
            If Me.GroupStyle.HasValue Then
                Select Case Me.GroupStyle.Value
                    Case TabGroupStyle.Flat
                        back = If(selected, SystemColors.ControlLightLight, SystemColors.Control)
                    Case TabGroupStyle.VisualStudio
                        back = If(selected, SystemColors.Control, SystemColors.ControlDark)
                        line = SystemColors.ControlDarkDark
                    Case TabGroupStyle.VisualStudio2005
                        back = If(selected, Color.White, Color.FromArgb(241, 239, 226))
                        line = Color.FromArgb(127, 157, 185)
                    Case TabGroupStyle.Office2003
                        back = If(selected, Color.FromArgb(255, 212, 151), Color.FromArgb(196, 218, 250))
                        line = Color.FromArgb(0, 45, 150)
                End Select
            End If
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, bounds)
            End Using
            If Not line.IsEmpty Then
                Using p As New Pen(line)
                    e.Graphics.DrawRectangle(p, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
                End Using
            End If

            Dim x As Integer = bounds.X + 4
            If Me.ImageList IsNot Nothing AndAlso page.ImageIndex >= 0 AndAlso page.ImageIndex < Me.ImageList.Images.Count Then
                Me.ImageList.Draw(e.Graphics, x, bounds.Y + (bounds.Height - Me.ImageList.ImageSize.Height) \ 2, page.ImageIndex)
                x += Me.ImageList.ImageSize.Width + 2
            End If

            Dim styles As StateStyles = Me.TabsStateStyles
            Dim bold As Boolean = styles.FormatStyle.FontBold = TriState.True OrElse
                (selected AndAlso styles.SelectedFormatStyle.FontBold = TriState.True)
            Dim textColor As Color = Me.ForeColor
            If e.Index = Me.hotIndex AndAlso Not styles.HotFormatStyle.ForeColor.IsEmpty Then textColor = styles.HotFormatStyle.ForeColor
            Using f As New Font(Me.Font, If(bold, FontStyle.Bold, FontStyle.Regular))
                TextRenderer.DrawText(e.Graphics, page.Text, f, New Rectangle(x, bounds.Y, bounds.Right - x, bounds.Height), textColor,
                    TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix)
            End Using
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim index As Integer = -1
            For i As Integer = 0 To Me.TabCount - 1
                If Me.GetTabRect(i).Contains(e.Location) Then index = i
            Next
            If index <> Me.hotIndex Then
                Me.hotIndex = index
                Me.Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            Me.hotIndex = -1
            Me.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class UITabPage
        Inherits TabPage
    End Class

End Namespace
