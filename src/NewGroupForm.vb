' Builds a new dock panel group from a modal dialog and adds it to a caller-supplied panel
' manager. ShowNewPanelGroupForm creates the group and shows it in the property grid. It then
' fills the option lists and shows the dialog. On OK it copies the dialog choices onto the group,
' adds two child panels, attaches the group to the manager, and finally sets auto-hide.
Imports Janus.Windows.UI.Dock

Partial Public Class NewGroupForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The group exists before the dialog opens, so property grid edits go to the same object; on
    ''' OK, the combo and checkbox values then overwrite the properties they cover.
    ''' </summary>
    Public Sub ShowNewPanelGroupForm(ByVal panelManager As UIPanelManager)
        Dim pg As New UIPanelGroup()
        Me.propertyGrid1.SelectedObject = pg

        ' Runs before ShowDialog so every combo already has a selection when the OK branch reads
        ' SelectedItem.
        FillCombos()

        ' Any other result, such as Cancel, drops the group, and the manager is left unchanged.
        If (Me.ShowDialog() = DialogResult.OK) Then
            ' Each SelectedItem holds a boxed enum value that was added in FillCombos, so CType
            ' unboxes it back to that enum.
            pg.DockStyle = CType(cboDockStyle.SelectedItem, PanelDockStyle)
            pg.DockState = CType(cboDockState.SelectedItem, PanelDockState)
            pg.GroupStyle = CType(cboGroupStyle.SelectedItem, PanelGroupStyle)
            pg.CaptionStyle = CType(cboCaptionStyle.SelectedItem, PanelCaptionStyle)
            pg.StaticGroup = chkStaticGroup.Checked
            ' Each checkbox maps only to explicit True or False, never to an inherited value.
            If (chkAllowDrop.Checked) Then
                pg.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.True
            Else
                pg.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.False
            End If
            If (chkAllowResize.Checked) Then
                pg.AllowResize = Janus.Windows.UI.InheritableBoolean.True
            Else
                pg.AllowResize = Janus.Windows.UI.InheritableBoolean.False
            End If
            If (chkAllowDrag.Checked) Then
                pg.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.True
            Else
                pg.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.False
            End If

            Dim panel1 As New Janus.Windows.UI.Dock.UIPanel()
            Dim panel2 As New Janus.Windows.UI.Dock.UIPanel()
            panel1.Text = "Child Panel 1"
            panel2.Text = "Child Panel 2"

            pg.Panels.Add(panel1)
            pg.Panels.Add(panel2)

            ' AutoHide is the only setting applied after the group joins the manager's Panels
            ' collection.
            panelManager.Panels.Add(pg)
            pg.AutoHide = Me.chkAutoHide.Checked
        End If
    End Sub

    ''' <summary>
    ''' The first item added to each list becomes its default selection, e.g. dock style starts at
    ''' Left.
    ''' </summary>
    Private Sub FillCombos()
        cboDockStyle.Items.Add(PanelDockStyle.Left)
        cboDockStyle.Items.Add(PanelDockStyle.Right)
        cboDockStyle.Items.Add(PanelDockStyle.Top)
        cboDockStyle.Items.Add(PanelDockStyle.Bottom)
        cboDockStyle.SelectedIndex = 0

        cboDockState.Items.Add(PanelDockState.Docked)
        cboDockState.Items.Add(PanelDockState.Floating)
        cboDockState.SelectedIndex = 0

        cboGroupStyle.Items.Add(PanelGroupStyle.Tab)
        cboGroupStyle.Items.Add(PanelGroupStyle.Outlook)
        cboGroupStyle.Items.Add(PanelGroupStyle.TaskList)
        cboGroupStyle.Items.Add(PanelGroupStyle.HorizontalTiles)
        cboGroupStyle.Items.Add(PanelGroupStyle.VerticalTiles)
        cboGroupStyle.SelectedIndex = 0

        cboCaptionStyle.Items.Add(PanelCaptionStyle.Default)
        cboCaptionStyle.Items.Add(PanelCaptionStyle.ToolBars)
        cboCaptionStyle.Items.Add(PanelCaptionStyle.PropertyPage)
        cboCaptionStyle.Items.Add(PanelCaptionStyle.NavBar)
        cboCaptionStyle.SelectedIndex = 0

    End Sub

End Class
