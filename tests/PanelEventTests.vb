Imports Janus.Windows.UI.Dock

''' <summary>
''' User actions on the panels of the main window and the rows they add to the Events tab.
''' </summary>
Public Class PanelEventTests
    Inherits Window

    <Fact>
    Public Sub ClickingIntoPanelsActivatesThemInTurn()
        ' Pressing the contacts list activates uipContacts, and pressing into the extra panel then
        ' deactivates it before activating uipExtra; these three rows are the whole log.
        Press(Me.Form.ListView2)
        Press(Me.Form.uipExtraContainer)
        Assert.Equal({"PanelActivated uipContacts", "PanelDeactivated uipContacts", "PanelActivated uipExtra"}, Me.Rows())
    End Sub

    <Fact>
    Public Sub PickingAnotherPanelOfAGroupShowsItUnlessCancelled()
        Dim navigator As UIPanelGroup = Me.Form.uipOutlookNavigator
        ' The navigator's button captioned "Tasks" switches its selected panel.
        Descendants(navigator).OfType(Of Button)().First(Function(b) b.Text = "Tasks").PerformClick()
        Assert.Same(Me.Form.uipTasks, navigator.SelectedPanel)
        Assert.True(Me.Form.uipTasks.Visible AndAlso Me.Form.uipTasks.Parent IsNot Nothing)
        ' The panel that is shown is parented, and the one it replaces, uipContacts, is taken off
        ' its parent.
        Assert.Null(Me.Form.uipContacts.Parent)
        ' The log is filtered to group rows, which read "event group: panel".
        Assert.Equal({"GroupSelectedPanelChanging uipOutlookNavigator: uipTasks", "GroupSelectedPanelChanged uipOutlookNavigator: uipTasks"},
                     Me.Rows().Where(Function(r) r.StartsWith("Group")))

        ' This handler stays attached for the rest of the test and cancels every later selection
        ' change.
        AddHandler Me.Form.UiPanelManager1.GroupSelectedPanelChanging, Sub(s, e) e.Cancel = True
        ' Setting SelectedPanel from code passes through the same Changing event, so the cancel
        ' keeps uipHelp selected and no Changed row is logged.
        Me.Form.uipTaskPane.SelectedPanel = Me.Form.uipSearch
        Assert.Same(Me.Form.uipHelp, Me.Form.uipTaskPane.SelectedPanel)
        Assert.DoesNotContain("GroupSelectedPanelChanged uipTaskPane: uipSearch", Me.Rows())
    End Sub

    <Fact>
    Public Sub AutoHideButtonShrinksThePanelToItsStripAndPinsItBack()
        Dim extra As UIPanel = Me.Form.uipExtra
        CaptionButton(extra, "Auto Hide").PerformClick()
        Assert.Equal({"PanelAutoHideChanging uipExtra", "PanelAutoHideChanged uipExtra"}, Me.Rows().Where(Function(r) r.Contains("AutoHide")))
        Assert.True(extra.AutoHide)
        Assert.False(extra.Visible)
        ' Strip throws unless exactly one non-panel, non-splitter control is docked at the bottom.
        Dim strip As Control = Me.Strip(DockStyle.Bottom)

        Press(strip)
        Assert.True(extra.Visible)
        ' Slid out, the panel sits directly above the strip, its bottom edge on the strip's top.
        Assert.Equal(strip.Top, extra.Bottom)
        ' Pressing anywhere else hides the slid-out panel again.
        Press(Me.Form.ListView2)
        Assert.False(extra.Visible)

        extra.AutoHide = False
        Assert.Equal(DockStyle.Bottom, extra.Dock)
        Assert.True(extra.Visible)
        Assert.False(strip.Visible)
        ' Pinned back, the panel is docked below uipContent with a 3 pixel gap.
        Assert.Equal(Me.Form.uipContent.Bottom, extra.Top - 3)
    End Sub

    <Fact>
    Public Sub CloseButtonTakesThePanelOutOfTheWindowUnlessCancelled()
        ' The lambda reads this local variable on every event, so changing it between the clicks
        ' switches cancelling off.
        Dim cancel As Boolean = True
        AddHandler Me.Form.UiPanelManager1.PanelClosedChanging, Sub(s, e) e.Cancel = cancel
        CaptionButton(Me.Form.uipExtra, "Close").PerformClick()
        Assert.Same(Me.Form, Me.Form.uipExtra.Parent)
        cancel = False
        CaptionButton(Me.Form.uipExtra, "Close").PerformClick()
        Assert.Null(Me.Form.uipExtra.Parent)
        ' Each attempt logs ClosingPanel, including the cancelled one; only the second attempt
        ' logs PanelClosed.
        Assert.Equal({"ClosingPanel uipExtra", "ClosingPanel uipExtra", "PanelClosed uipExtra"}, Me.Rows().Where(Function(r) r.Contains("Clos")))
    End Sub

    <Fact>
    Public Sub DraggingACaptionDocksThePanelAtAnEdgeOrAddsItToAGroup()
        Dim extra As UIPanel = Me.Form.uipExtra
        ' The height is saved first because docking on the right edge should turn it into the
        ' width.
        Dim height As Integer = extra.Height
        CaptionButton(extra, "Auto Hide").PerformClick()
        Press(Me.Strip(DockStyle.Bottom))
        ' Pressing the strip showed the hidden panel, so its Auto Hide button can be clicked again
        ' to pin it before the drag.
        CaptionButton(extra, "Auto Hide").PerformClick()
        ' The drop is 3 pixels from the right edge, at mid-height.
        Drag(extra, Me.Form.PointToScreen(New Point(Me.Form.ClientSize.Width - 3, Me.Form.ClientSize.Height \ 2)))
        ' The "Dr" filter keeps exactly the start-drag and drop rows.
        Assert.Equal({"PanelStartDrag uipExtra", "PanelDrop uipExtra"}, Me.Rows().Where(Function(r) r.Contains("Dr")))
        Assert.Equal(DockStyle.Right, extra.Dock)
        Assert.Equal(Me.Form.ClientSize.Width, extra.Right)
        Assert.Equal(height, extra.Width)
        Assert.True(Me.Form.uipContent.Width > 0)

        Dim taskPane As UIPanelGroup = Me.Form.uipTaskPane
        Drag(extra, taskPane.PointToScreen(New Point(taskPane.Width \ 2, taskPane.Height \ 2)))
        ' Dropping at the task pane's centre moves the panel into that group, which becomes the
        ' only group holding it.
        Assert.Same(taskPane, Me.Form.UiPanelManager1.Panels.OfType(Of UIPanelGroup)().Single(Function(g) g.Panels.Contains(extra)))
        Assert.Same(extra, taskPane.SelectedPanel)
        ' Once it belongs to a group, the panel is no longer among the manager's top-level panels.
        Assert.DoesNotContain(extra, Me.Form.UiPanelManager1.Panels)
    End Sub

    <Fact>
    Public Sub DropsOntoAPanelMakeAGroupAndAGroupLeftEmptyGoesUnlessStatic()
        Dim taskPane As UIPanelGroup = Me.Form.uipTaskPane
        taskPane.GroupStyle = PanelGroupStyle.HorizontalTiles
        ' Help and Search are dropped at the left edge, leaving Clipboard alone in the task pane.
        For Each p As UIPanelBase In {Me.Form.uipHelp, Me.Form.uipSearch}
            Drag(p, Me.Form.PointToScreen(New Point(3, Me.Form.ClientSize.Height \ 2)))
        Next
        ' Turning StaticGroup off lets the task pane be removed once its last panel leaves.
        taskPane.StaticGroup = False
        Dim help As UIPanel = Me.Form.uipHelp
        ' Dropping Clipboard onto Help's centre makes a new group of the two, in that order,
        ' docked where Help was, and empties the task pane.
        Drag(Me.Form.uipClipboard, help.PointToScreen(New Point(help.Width \ 2, help.Height \ 2)))
        Assert.DoesNotContain(taskPane, Me.Form.UiPanelManager1.Panels)
        Assert.Null(taskPane.Parent)
        Dim joined As UIPanelGroup = Me.Form.UiPanelManager1.Panels.OfType(Of UIPanelGroup)().Single(Function(g) g.Panels.Contains(help))
        Assert.Equal({help, Me.Form.uipClipboard}, joined.Panels)
        Assert.Equal(DockStyle.Left, joined.Dock)

        Dim navigator As UIPanelGroup = Me.Form.uipOutlookNavigator
        navigator.GroupStyle = PanelGroupStyle.VerticalTiles
        ' ToList copies the panels first, because each drag takes a panel out of the collection
        ' being looped over.
        For Each p As UIPanelBase In navigator.Panels.ToList()
            Drag(p, Me.Form.PointToScreen(New Point(Me.Form.ClientSize.Width - 3, 100)))
        Next
        Assert.Empty(navigator.Panels)
        ' The navigator's StaticGroup is left as it was, and emptying it leaves it on the form.
        Assert.Same(Me.Form, navigator.Parent)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheLogAndNothingElse()
        Press(Me.Form.ListView2)
        Assert.NotEmpty(Me.Rows())
        ' The third tab is selected before Clear is clicked.
        Me.Form.uiTab1.SelectedTab = Me.Form.uiTabPage3
        Me.Form.btnClear.PerformClick()
        Assert.Empty(Me.Rows())
        ' Clearing the log leaves the selection and the panels' placement as they were.
        Assert.Same(Me.Form.uipContacts, Me.Form.uipOutlookNavigator.SelectedPanel)
        Assert.Same(Me.Form, Me.Form.uipExtra.Parent)
    End Sub

End Class
