Imports Janus.Windows.UI.Dock

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly attribute runs tests one at a time. Each test opens its own MainForm and pumps the
''' message loop, and WhenShown searches the process-wide open forms.
''' </summary>
Public Class StartTests
    Inherits Window

    <Fact>
    Public Sub MainWindowHasTheDesignersLayout()
        Dim f As MainForm = Me.Form
        Assert.Equal("WASP Test", f.Text)
        Assert.Equal(DockStyle.Left, f.uipOutlookNavigator.Dock)
        Assert.Equal(DockStyle.Right, f.uipTaskPane.Dock)
        Assert.Equal(DockStyle.Bottom, f.uipExtra.Dock)
        Assert.Equal(DockStyle.Fill, f.uipContent.Dock)
        Assert.Same(f, f.uipOutlookNavigator.Parent)
        ' The control just before the navigator in the form's child order is a Splitter.
        Assert.IsType(Of Splitter)(f.Controls(f.Controls.GetChildIndex(f.uipOutlookNavigator) - 1))
        ' The content area neither overlaps the extra panel nor reaches past the task pane's left
        ' edge.
        Assert.True(f.uipContent.Bounds.IntersectsWith(f.uipExtra.Bounds) = False AndAlso f.uipContent.Right <= f.uipTaskPane.Left)

        Assert.Equal({"Import Export", "To Do", "Contacts", "Tasks"}, f.uipOutlookNavigator.Panels.Cast(Of UIPanelBase).Select(Function(p) p.Text))
        Assert.Same(f.uipContacts, f.uipOutlookNavigator.SelectedPanel)
        Assert.True(f.ListView2.Visible)
        Assert.Equal({"Help", "Search", "Clipboard"}, f.uipTaskPane.Panels.Cast(Of UIPanelBase).Select(Function(p) p.Text))
        Assert.Same(f.uipHelp, f.uipTaskPane.SelectedPanel)
        ' The content panel's caption is hidden.
        Assert.False(Caption(f.uipContent).Visible)

        Assert.Equal(3, f.uiTab1.TabPages.Count)
        ' Both TabPages and Controls count exactly three pages.
        Assert.Equal(3, f.uiTab1.Controls.Count)
        f.uiTab1.SelectedTab = f.UiTabPage2
        ' Pumping messages after selecting the second tab lets its picture box become visible.
        Application.DoEvents()
        Assert.True(f.PictureBox1.Visible)
        Assert.NotNull(f.PictureBox1.Image)
        Assert.Equal(17, f.smallimageList.Images.Count)
        Assert.Equal(7, f.largeImageList.Images.Count)

        ' Each settings combo starts on the manager's current value, and the inner style starts at
        ' WhiteSchemeBorder.
        Assert.Equal(f.UiPanelManager1.VisualStyle, f.cboAppearance.SelectedItem)
        Assert.Equal(f.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle, f.cboInnerStyle.SelectedItem)
        Assert.Equal(PanelInnerAreaStyle.WhiteSchemeBorder, f.cboInnerStyle.SelectedItem)
        Assert.Equal(f.UiPanelManager1.DefaultPanelSettings.CaptionStyle, f.cboCaptionStyle.SelectedItem)
        Assert.Equal(f.UiPanelManager1.DefaultTabGroupStyle, f.cboTabStyle.SelectedItem)
    End Sub

End Class
