Imports Janus.Windows.UI.Dock

''' <summary>
''' New Panel and New Group, opened from General Properties, add working panels to the window.
''' </summary>
Public Class DialogTests
    Inherits Window

    ''' <summary>
    ''' Runs answer on the dialog of type T as soon as it shows.
    ''' </summary>
    Private Shared Sub WhenShown(Of T As Form)(ByVal answer As Action(Of T))
        ' WhenShown must be called before the click that opens the dialog, because the assertions
        ' straight after each click expect the dialog to be answered and closed already. The
        ' timer's ticks are handled by whatever message loop runs while the dialog is open, and it
        ' checks every 20 ms.
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   ' Only a visible form of type T counts, so an instance that
                                   ' isn't showing yet is skipped and looked for again on the next
                                   ' tick; if none ever shows, the timer keeps ticking.
                                   Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(d) d.Visible)
                                   If dialog Is Nothing Then Return
                                   ' The timer is disposed before answer runs, so answer is called
                                   ' once even if it pumps messages long enough for another tick
                                   ' to come due.
                                   timer.Dispose()
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub

    Private Function Added(Of T As UIPanelBase)(ByVal before As UIPanelBase()) As T
        ' Except drops every panel that was in before, so only panels added since the snapshot
        ' remain. SingleOrDefault gives Nothing when none was added and throws if two were. Cast
        ' throws if the new panel isn't a T.
        Return Me.Form.UiPanelManager1.Panels.Except(before).Cast(Of T)().SingleOrDefault()
    End Function

    <Fact>
    Public Sub NewPanelAddsThePanelChosenOrNothingOnCancel()
        ' One snapshot serves both the cancelled run and the accepted run, which is only valid
        ' because Cancel is expected to add nothing.
        Dim before As UIPanelBase() = Me.Form.UiPanelManager1.Panels.ToArray()
        WhenShown(Of NewPanelForm)(Sub(d) d.btnCancel.PerformClick())
        Me.Form.btnNewPanel.PerformClick()
        Assert.Null(Me.Added(Of UIPanel)(before))

        ' Captured inside the callback so the test can check afterwards that the object the
        ' property grid edited is the very panel that was added.
        Dim grid As Object = Nothing
        WhenShown(Of NewPanelForm)(Sub(d)
                                       ' The dock style combo offers only the four edges, in this
                                       ' order, compared by the items' ToString.
                                       Assert.Equal({"Left", "Right", "Top", "Bottom"}, d.cboDockStyle.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                                       Assert.Equal("New Panel", d.txtText.Text)
                                       grid = d.propertyGrid1.SelectedObject
                                       d.txtText.Text = "Notes"
                                       d.cboDockStyle.SelectedItem = PanelDockStyle.Right
                                       d.cboInnerStyle.SelectedItem = PanelInnerAreaStyle.WorkArea
                                       d.cboCaptionStyle.SelectedItem = PanelCaptionStyle.NavBar
                                       d.chkAutoHide.Checked = True
                                       d.chkAllowDrag.Checked = False
                                       d.btnOK.PerformClick()
                                   End Sub)
        Me.Form.btnNewPanel.PerformClick()
        Dim panel As UIPanel = Me.Added(Of UIPanel)(before)
        Assert.Same(grid, panel)
        Assert.Equal("Notes", panel.Text)
        Assert.True(panel.AutoHide)
        ' With AutoHide chosen, the new panel starts hidden behind the strip on its right edge,
        ' and pressing the strip slides it out against that strip.
        Assert.False(panel.Visible)
        Dim strip As Control = Me.Strip(DockStyle.Right)
        Press(strip)
        Assert.True(panel.Visible)
        Assert.Equal(strip.Left, panel.Right)
        Assert.Equal(SystemColors.AppWorkspace, panel.InnerContainer.BackColor)
        ' The NavBar caption style gives a caption 28 pixels high.
        Assert.Equal(28, Caption(panel).Height)
        ' The drop point is 3 pixels from the window's left edge, 100 pixels down.
        Drag(panel, Me.Form.PointToScreen(New Point(3, 100)))
        ' This is the whole log. Its Item column is empty for this panel, hence the trailing
        ' space. It holds no drag rows, only an auto-hide change and an activation.
        Assert.Equal({"PanelAutoHideChanging ", "PanelAutoHideChanged ", "PanelActivated "}, Me.Rows())

        WhenShown(Of NewPanelForm)(Sub(d)
                                       ' Only the dock state is changed, so the text stays "New
                                       ' Panel" and becomes the title of the separate floating
                                       ' form.
                                       d.cboDockState.SelectedItem = PanelDockState.Floating
                                       d.btnOK.PerformClick()
                                   End Sub)
        Me.Form.btnNewPanel.PerformClick()
        ' The earlier panel is added to the snapshot so that only the floating panel counts as
        ' new.
        Dim floating As UIPanel = Me.Added(Of UIPanel)(before.Concat({panel}).ToArray())
        Assert.NotSame(Me.Form, floating.FindForm())
        Assert.True(floating.FindForm().Visible)
        Assert.Equal("New Panel", floating.FindForm().Text)
    End Sub

    <Fact>
    Public Sub NewGroupAddsTheGroupChosenWithItsTwoPanelsOrNothingOnCancel()
        Dim before As UIPanelBase() = Me.Form.UiPanelManager1.Panels.ToArray()
        WhenShown(Of NewGroupForm)(Sub(d) d.btnCancel.PerformClick())
        Me.Form.btnNewGroup.PerformClick()
        ' Cancel on the group dialog likewise leaves the manager's panels unchanged.
        Assert.Null(Me.Added(Of UIPanelGroup)(before))

        Dim grid As Object = Nothing
        WhenShown(Of NewGroupForm)(Sub(d)
                                       Assert.Equal({"Left", "Right", "Top", "Bottom"}, d.cboDockStyle.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                                       Assert.Equal({"Default", "ToolBars", "PropertyPage", "NavBar"}, d.cboCaptionStyle.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                                       grid = d.propertyGrid1.SelectedObject
                                       ' The text is set the way the property grid would set it,
                                       ' through the browsable Text property descriptor of the
                                       ' selected object, not through any control on the dialog.
                                       TypeDescriptor.GetProperties(grid, {BrowsableAttribute.Yes})("Text").SetValue(grid, "Mine")
                                       d.cboGroupStyle.SelectedItem = PanelGroupStyle.Tab
                                       d.cboDockStyle.SelectedItem = PanelDockStyle.Bottom
                                       d.chkStaticGroup.Checked = True
                                       d.btnOK.PerformClick()
                                   End Sub)
        Me.Form.btnNewGroup.PerformClick()
        Dim group As UIPanelGroup = Me.Added(Of UIPanelGroup)(before)
        Assert.Same(grid, group)
        Assert.Equal("Mine", group.Text)
        Assert.True(group.StaticGroup)
        Assert.Equal(DockStyle.Bottom, group.Dock)
        ' Docked at the bottom, the group's lower edge meets the bottom of the client area.
        Assert.Equal(Me.Form.ClientSize.Height, group.Bottom)
        ' A new group comes with exactly two child panels, in this order.
        Assert.Equal({"Child Panel 1", "Child Panel 2"}, group.Panels.Cast(Of UIPanelBase).Select(Function(p) p.Text))

        ' The Tab group style shows its panels through one TabControl, and Single throws if there
        ' is not exactly one.
        Dim tabs As TabControl = Descendants(group).OfType(Of TabControl)().Single()
        tabs.SelectedIndex = 1
        Assert.Same(group.Panels(1), group.SelectedPanel)
        ' The log has only these two rows; the text before the colon is empty, just as the new
        ' panel's Item column was.
        Assert.Equal({"GroupSelectedPanelChanging : ", "GroupSelectedPanelChanged : "}, Me.Rows())
    End Sub

End Class
