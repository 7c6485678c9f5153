' Logs events from a docking-panel manager into a list view and lets the user restyle that manager
' at run time through combo boxes and check boxes. Every manager event handler builds a text label
' and passes it to AddListViewItem, which appends a row and scrolls to it. On load, FillCombos
' fills each combo with a fixed set of enum values and selects the manager's current value.
' Changing a combo's selection raises its SelectedIndexChanged handler, which writes the choice
' back to the manager. Buttons clear the log or open separate dialogs that receive the manager so
' they can add a panel or a group.
Imports Janus.Windows.UI.Dock

Partial Public Class MainForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Appends one row to the event log: eventName goes in the Event column, itemName in the Item
    ''' column.
    ''' </summary>
    Private Sub AddListViewItem(ByVal eventName As String, ByVal itemName As String)
        ' The constructor text fills the first column; the sub-item fills the second, so the row
        ' reads as event then item.
        Dim newItem As New ListViewItem(eventName)
        newItem.SubItems.Add(itemName)
        listView1.Items.Add(newItem)

        ' Index is only meaningful once the item is in the list, so this runs after Add; it
        ' scrolls the view so the newest row stays visible as the log grows.
        listView1.EnsureVisible(newItem.Index)
    End Sub

    ''' <summary>
    ''' Bound to PanelClosedChanging but logged as "ClosingPanel". The cancel flag is never set, so
    ''' the close always goes ahead and the handler only records it.
    ''' </summary>
    Private Sub uiPanelManager1_ClosingPanel(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.PanelActionCancelEventArgs) Handles UiPanelManager1.PanelClosedChanging
        AddListViewItem("ClosingPanel", e.Panel.Name)
    End Sub

    Private Sub uiPanelManager1_GroupSelectedPanelChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.GroupSelectedPanelChangedEventArgs) Handles UiPanelManager1.GroupSelectedPanelChanged
        Dim text As String
        ' The group may have no selected panel, so a null is logged as the word "Nothing"; e.g. a
        ' group named Group1 with no selection gives "Group1: Nothing".
        If IsNothing(e.SelectedPanel) Then
            text = "Nothing"
        Else
            text = e.SelectedPanel.Name
        End If
        AddListViewItem("GroupSelectedPanelChanged", e.PanelGroup.Name & ": " & text)
    End Sub

    ''' <summary>
    ''' Same formatting as the Changed handler, but this one is raised before the selection moves,
    ''' so SelectedPanel is the incoming panel.
    ''' </summary>
    Private Sub uiPanelManager1_GroupSelectedPanelChanging(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.GroupSelectedPanelChangingEventArgs) Handles UiPanelManager1.GroupSelectedPanelChanging
        Dim text As String
        If IsNothing(e.SelectedPanel) Then
            text = "Nothing"
        Else
            text = e.SelectedPanel.Name
        End If
        AddListViewItem("GroupSelectedPanelChanging", e.PanelGroup.Name & ": " & text)
    End Sub

    Private Sub uiPanelManager1_PanelActivated(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.PanelActionEventArgs) Handles UiPanelManager1.PanelActivated
        AddListViewItem("PanelActivated", e.Panel.Name)
    End Sub

    Private Sub uiPanelManager1_PanelAutoHideChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.PanelActionEventArgs) Handles UiPanelManager1.PanelAutoHideChanged
        AddListViewItem("PanelAutoHideChanged", e.Panel.Name)
    End Sub

    Private Sub uiPanelManager1_PanelAutoHideChanging(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.PanelActionCancelEventArgs) Handles UiPanelManager1.PanelAutoHideChanging
        AddListViewItem("PanelAutoHideChanging", e.Panel.Name)
    End Sub

    ''' <summary>
    ''' Bound to PanelClosedChanged but logged under the shorter label "PanelClosed".
    ''' </summary>
    Private Sub uiPanelManager1_PanelClosed(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.PanelActionEventArgs) Handles UiPanelManager1.PanelClosedChanged
        AddListViewItem("PanelClosed", e.Panel.Name)

    End Sub

    ''' <summary>
    ''' The log label "PanelDeactivated" differs from the event name PanelDeactivate.
    ''' </summary>
    Private Sub uiPanelManager1_PanelDeactivate(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.PanelActionEventArgs) Handles UiPanelManager1.PanelDeactivate
        AddListViewItem("PanelDeactivated", e.Panel.Name)

    End Sub

    Private Sub uiPanelManager1_PanelDrop(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.PanelDragDropEventArgs) Handles UiPanelManager1.PanelDrop
        AddListViewItem("PanelDrop", e.Panel.Name)

    End Sub

    ''' <summary>
    ''' As with the other cancelable events, dragging is never blocked here.
    ''' </summary>
    Private Sub uiPanelManager1_PanelStartDrag(ByVal sender As Object, ByVal e As Janus.Windows.UI.Dock.PanelActionCancelEventArgs) Handles UiPanelManager1.PanelStartDrag
        AddListViewItem("PanelStartDrag", e.Panel.Name)
    End Sub


    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs at load so each combo starts on the value the manager was configured with, not on
        ' an empty selection.
        FillCombos()
    End Sub

    Private Sub FillCombos()
        ' Items are boxed enum values, so the combo shows each member's name, and SelectedItem can
        ' be matched against the manager's current enum value.
        cboAppearance.Items.Add(Janus.Windows.UI.Dock.PanelVisualStyle.Office2003)
        cboAppearance.Items.Add(Janus.Windows.UI.Dock.PanelVisualStyle.OfficeXP)
        cboAppearance.Items.Add(Janus.Windows.UI.Dock.PanelVisualStyle.VisualStudio2005)
        ' Setting the selection here normally raises cboAppearance_SelectedIndexChanged, which
        ' writes the same value back to the manager.
        cboAppearance.SelectedItem = UiPanelManager1.VisualStyle

        cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.ColorSchemeBorder)
        cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.Flat)
        cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.Office2003)
        cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.WhiteSchemeBorder)
        cboInnerStyle.SelectedItem = UiPanelManager1.DefaultPanelSettings.InnerAreaStyle

        cboCaptionStyle.Items.Add(Janus.Windows.UI.Dock.PanelCaptionStyle.VisualStudio)
        cboCaptionStyle.Items.Add(Janus.Windows.UI.Dock.PanelCaptionStyle.Gradient)
        cboCaptionStyle.Items.Add(Janus.Windows.UI.Dock.PanelCaptionStyle.Office2003)
        cboCaptionStyle.SelectedItem = UiPanelManager1.DefaultPanelSettings.CaptionStyle

        cboTabStyle.Items.Add(Janus.Windows.UI.Dock.TabGroupStyle.Flat)
        cboTabStyle.Items.Add(Janus.Windows.UI.Dock.TabGroupStyle.VisualStudio2005)
        cboTabStyle.Items.Add(Janus.Windows.UI.Dock.TabGroupStyle.Office2003)
        cboTabStyle.Items.Add(Janus.Windows.UI.Dock.TabGroupStyle.VisualStudio)
        cboTabStyle.SelectedItem = UiPanelManager1.DefaultTabGroupStyle

    End Sub

    Private Sub cboAppearance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAppearance.SelectedIndexChanged
        ' CType unboxes the selected enum, and the assignment restyles the whole manager at once.
        UiPanelManager1.VisualStyle = CType(cboAppearance.SelectedItem, Janus.Windows.UI.Dock.PanelVisualStyle)

    End Sub
    Private Sub cboInnerStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInnerStyle.SelectedIndexChanged
        ' Changes the defaults that panels use for their inner area.
        UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = CType(cboInnerStyle.SelectedItem, Janus.Windows.UI.Dock.PanelInnerAreaStyle)
    End Sub

    Private Sub cboCaptionStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCaptionStyle.SelectedIndexChanged
        UiPanelManager1.DefaultPanelSettings.CaptionStyle = CType(cboCaptionStyle.SelectedItem, Janus.Windows.UI.Dock.PanelCaptionStyle)
    End Sub

    Private Sub cboTabStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStyle.SelectedIndexChanged
        ' Only this handler checks for a missing selection before converting, so nothing is
        ' written to the manager when the combo is empty.
        If Not IsNothing(cboTabStyle.SelectedItem) Then
            UiPanelManager1.DefaultTabGroupStyle = CType(cboTabStyle.SelectedItem, Janus.Windows.UI.Dock.TabGroupStyle)
        End If
    End Sub

    Private Sub chkUseThemes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseThemes.CheckedChanged
        UiPanelManager1.UseThemes = chkUseThemes.Checked
    End Sub

    Private Sub chkUseActiveCaption_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseActiveCaption.CheckedChanged
        ' The check box maps onto the two ActiveCaptionMode values: checked uses active caption
        ' colors, unchecked uses inactive ones.
        If chkUseActiveCaption.Checked Then
            UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.UseActiveCaptionColors
        Else
            UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.UseInactiveCaptionColors
        End If
    End Sub

    Private Sub chkCloseButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCloseButton.CheckedChanged
        ' Toggles whether panels show a close button by default.
        UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = chkCloseButton.Checked
    End Sub
    Private Sub chkAutoHideButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoHideButton.CheckedChanged
        UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = chkAutoHideButton.Checked
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clears only the event log rows; manager settings and panels stay unchanged.
        listView1.Items.Clear()
    End Sub


    Private Sub btnNewPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPanel.Click
        ' A new dialog is created on each click and receives the manager, so the panel it creates
        ' is added to this form's layout.
        Dim panelForm As New NewPanelForm
        panelForm.ShowNewPanelForm(Me.UiPanelManager1)
    End Sub

    Private Sub btnNewGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGroup.Click
        ' Works like the new-panel button, but the dialog creates a panel group instead.
        Dim newForm As New NewGroupForm
        newForm.ShowNewPanelGroupForm(Me.UiPanelManager1)

    End Sub

End Class
