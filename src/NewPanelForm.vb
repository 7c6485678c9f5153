''' <summary>
''' Builds a docking panel from choices the user makes in a modal dialog, then adds it to the given
''' panel manager. ShowNewPanelForm creates an empty UIPanel and shows it in the property grid. It
''' calls FillCombos so each combo box has a fixed list of enum values, then shows the dialog. Only
''' when the dialog returns OK are the text box, combo and check box values copied onto the panel
''' and the panel added; otherwise it is discarded.
''' </summary>
Public Class NewPanelForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub ShowNewPanelForm(ByVal panelManager As Janus.Windows.UI.Dock.UIPanelManager)
        Dim panel As New Janus.Windows.UI.Dock.UIPanel
        ' The grid edits this same panel instance, so any grid edits to text, dock, style or
        ' drag/drop/resize settings are overwritten by the control values below when OK is
        ' pressed.
        Me.propertyGrid1.SelectedObject = panel

        ' This must run before ShowDialog so that each combo has a selected item and the CType
        ' casts below never receive Nothing.
        Me.FillCombos()

        If Me.ShowDialog() = Windows.Forms.DialogResult.OK Then
            panel.Text = Me.txtText.Text
            panel.DockStyle = CType(Me.cboDockStyle.SelectedItem, Janus.Windows.UI.Dock.PanelDockStyle)
            panel.DockState = CType(Me.cboDockState.SelectedItem, Janus.Windows.UI.Dock.PanelDockState)
            panel.InnerAreaStyle = CType(Me.cboInnerStyle.SelectedItem, Janus.Windows.UI.Dock.PanelInnerAreaStyle)
            panel.CaptionStyle = CType(Me.cboCaptionStyle.SelectedItem, Janus.Windows.UI.Dock.PanelCaptionStyle)

            ' Each check box maps to an explicit True or False, so these three settings are never
            ' left to inherit from the manager.
            If Me.chkAllowDrop.Checked Then
                panel.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.True
            Else
                panel.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.False
            End If

            If Me.chkAllowResize.Checked Then
                panel.AllowResize = Janus.Windows.UI.InheritableBoolean.True
            Else
                panel.AllowResize = Janus.Windows.UI.InheritableBoolean.False
            End If

            If Me.chkAllowDrag.Checked Then
                panel.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.True
            Else
                panel.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.False
            End If

            panelManager.Panels.Add(panel)

            ' Unlike the other properties, AutoHide is assigned only after the panel has joined
            ' the manager's Panels collection.
            panel.AutoHide = Me.chkAutoHide.Checked
        End If
    End Sub

    Private Sub FillCombos()
        Me.cboDockStyle.Items.Add(Janus.Windows.UI.Dock.PanelDockStyle.Left)
        Me.cboDockStyle.Items.Add(Janus.Windows.UI.Dock.PanelDockStyle.Right)
        Me.cboDockStyle.Items.Add(Janus.Windows.UI.Dock.PanelDockStyle.Top)
        Me.cboDockStyle.Items.Add(Janus.Windows.UI.Dock.PanelDockStyle.Bottom)
        ' Index 0 selects the first value added, so the defaults are Left, Docked, Default and
        ' Default.
        Me.cboDockStyle.SelectedIndex = 0

        Me.cboDockState.Items.Add(Janus.Windows.UI.Dock.PanelDockState.Docked)
        Me.cboDockState.Items.Add(Janus.Windows.UI.Dock.PanelDockState.Floating)
        Me.cboDockState.SelectedIndex = 0

        Me.cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.Default)
        Me.cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.ListBox)
        Me.cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.TreeView)
        Me.cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.WorkArea)
        Me.cboInnerStyle.Items.Add(Janus.Windows.UI.Dock.PanelInnerAreaStyle.ContainerControl)
        Me.cboInnerStyle.SelectedIndex = 0

        Me.cboCaptionStyle.Items.Add(Janus.Windows.UI.Dock.PanelCaptionStyle.Default)
        Me.cboCaptionStyle.Items.Add(Janus.Windows.UI.Dock.PanelCaptionStyle.ToolBars)
        Me.cboCaptionStyle.Items.Add(Janus.Windows.UI.Dock.PanelCaptionStyle.PropertyPage)
        Me.cboCaptionStyle.Items.Add(Janus.Windows.UI.Dock.PanelCaptionStyle.NavBar)
        Me.cboCaptionStyle.SelectedIndex = 0
    End Sub

End Class
