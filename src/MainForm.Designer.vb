<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Managing Director", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Technical Director", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Client Director", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Products Director", System.Windows.Forms.HorizontalAlignment.Left)
        Me.smallimageList = New System.Windows.Forms.ImageList(Me.components)
        Me.largeImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uipOutlookNavigator = New Janus.Windows.UI.Dock.UIPanelGroup()
        Me.uipMail = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipMailContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uipCalendar = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipCalendarContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uipContacts = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipContactsContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uipTasks = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipTasksContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uipTaskPane = New Janus.Windows.UI.Dock.UIPanelGroup()
        Me.uipHelp = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipHelpContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uipSearch = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipSearchContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uipClipboard = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipClipboardContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uipExtra = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipExtraContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uipContent = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipContentContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uiTab1 = New Janus.Windows.UI.Tab.UITab()
        Me.uiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.chkUseActiveCaption = New System.Windows.Forms.CheckBox()
        Me.lblCaptionStyle = New System.Windows.Forms.Label()
        Me.cboCaptionStyle = New System.Windows.Forms.ComboBox()
        Me.chkCloseButton = New System.Windows.Forms.CheckBox()
        Me.btnNewPanel = New System.Windows.Forms.Button()
        Me.chkUseThemes = New System.Windows.Forms.CheckBox()
        Me.lblAppearance = New System.Windows.Forms.Label()
        Me.cboAppearance = New System.Windows.Forms.ComboBox()
        Me.cboInnerStyle = New System.Windows.Forms.ComboBox()
        Me.lblInnerStyle = New System.Windows.Forms.Label()
        Me.chkAutoHideButton = New System.Windows.Forms.CheckBox()
        Me.btnNewGroup = New System.Windows.Forms.Button()
        Me.lblTabStyle = New System.Windows.Forms.Label()
        Me.cboTabStyle = New System.Windows.Forms.ComboBox()
        Me.uiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.listView1 = New System.Windows.Forms.ListView()
        Me.columnEvent = New System.Windows.Forms.ColumnHeader()
        Me.columnItem = New System.Windows.Forms.ColumnHeader()
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.Contact = New System.Windows.Forms.ColumnHeader()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipOutlookNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipOutlookNavigator.SuspendLayout()
        CType(Me.uipMail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMail.SuspendLayout()
        CType(Me.uipCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCalendar.SuspendLayout()
        CType(Me.uipContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipContacts.SuspendLayout()
        Me.uipContactsContainer.SuspendLayout()
        CType(Me.uipTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTasks.SuspendLayout()
        CType(Me.uipTaskPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTaskPane.SuspendLayout()
        CType(Me.uipHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipHelp.SuspendLayout()
        CType(Me.uipSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipSearch.SuspendLayout()
        CType(Me.uipClipboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipClipboard.SuspendLayout()
        CType(Me.uipExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipExtra.SuspendLayout()
        CType(Me.uipContent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipContent.SuspendLayout()
        Me.uipContentContainer.SuspendLayout()
        CType(Me.uiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTab1.SuspendLayout()
        Me.uiTabPage1.SuspendLayout()
        Me.uiTabPage3.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'smallimageList
        '
        Me.smallimageList.ImageStream = CType(resources.GetObject("smallimageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.smallimageList.TransparentColor = System.Drawing.Color.Transparent
        Me.smallimageList.Images.SetKeyName(0, "")
        Me.smallimageList.Images.SetKeyName(1, "")
        Me.smallimageList.Images.SetKeyName(2, "")
        Me.smallimageList.Images.SetKeyName(3, "")
        Me.smallimageList.Images.SetKeyName(4, "")
        Me.smallimageList.Images.SetKeyName(5, "")
        Me.smallimageList.Images.SetKeyName(6, "")
        Me.smallimageList.Images.SetKeyName(7, "")
        Me.smallimageList.Images.SetKeyName(8, "")
        Me.smallimageList.Images.SetKeyName(9, "")
        Me.smallimageList.Images.SetKeyName(10, "")
        Me.smallimageList.Images.SetKeyName(11, "")
        Me.smallimageList.Images.SetKeyName(12, "")
        Me.smallimageList.Images.SetKeyName(13, "")
        Me.smallimageList.Images.SetKeyName(14, "")
        Me.smallimageList.Images.SetKeyName(15, "")
        Me.smallimageList.Images.SetKeyName(16, "")
        '
        'largeImageList
        '
        Me.largeImageList.ImageStream = CType(resources.GetObject("largeImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.largeImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.largeImageList.Images.SetKeyName(0, "")
        Me.largeImageList.Images.SetKeyName(1, "")
        Me.largeImageList.Images.SetKeyName(2, "")
        Me.largeImageList.Images.SetKeyName(3, "")
        Me.largeImageList.Images.SetKeyName(4, "")
        Me.largeImageList.Images.SetKeyName(5, "")
        Me.largeImageList.Images.SetKeyName(6, "")
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.WhiteSchemeBorder
        Me.UiPanelManager1.DefaultPanelSettings.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
        Me.UiPanelManager1.ImageList = Me.smallimageList
        Me.UiPanelManager1.LargeImageList = Me.largeImageList
        Me.uipOutlookNavigator.Id = New System.Guid("c64f93e0-1ed1-4c4d-aceb-d1b0f0d73621")
        Me.uipOutlookNavigator.StaticGroup = True
        Me.uipMail.Id = New System.Guid("4a4884f8-b39a-45df-a4e9-3bf63c4dc3f4")
        Me.uipOutlookNavigator.Panels.Add(Me.uipMail)
        Me.uipCalendar.Id = New System.Guid("bb799814-b296-4ef1-8720-474228f2ba2f")
        Me.uipOutlookNavigator.Panels.Add(Me.uipCalendar)
        Me.uipContacts.Id = New System.Guid("c9dc631c-6361-4382-a5f4-519a18cfa241")
        Me.uipOutlookNavigator.Panels.Add(Me.uipContacts)
        Me.uipTasks.Id = New System.Guid("0c1b957f-6191-49f2-af8f-4a03405376c5")
        Me.uipOutlookNavigator.Panels.Add(Me.uipTasks)
        Me.UiPanelManager1.Panels.Add(Me.uipOutlookNavigator)
        Me.uipTaskPane.Id = New System.Guid("03d444f7-c629-4803-9dc0-50ed2183a976")
        Me.uipTaskPane.StaticGroup = True
        Me.uipHelp.Id = New System.Guid("ff0fedcf-6331-4f01-afef-88378d8d191a")
        Me.uipTaskPane.Panels.Add(Me.uipHelp)
        Me.uipSearch.Id = New System.Guid("c51ea463-d9bf-427b-9d13-2994b1114cdc")
        Me.uipTaskPane.Panels.Add(Me.uipSearch)
        Me.uipClipboard.Id = New System.Guid("7a074d46-288f-4770-a033-4adaa303aa6b")
        Me.uipTaskPane.Panels.Add(Me.uipClipboard)
        Me.UiPanelManager1.Panels.Add(Me.uipTaskPane)
        Me.uipExtra.Id = New System.Guid("df54bf17-2d30-4429-a6d8-0fb35859b88c")
        Me.UiPanelManager1.Panels.Add(Me.uipExtra)
        Me.uipContent.Id = New System.Guid("96effdb8-b984-44a6-bb25-21a2dab84428")
        Me.UiPanelManager1.Panels.Add(Me.uipContent)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("c64f93e0-1ed1-4c4d-aceb-d1b0f0d73621"), Janus.Windows.UI.Dock.PanelGroupStyle.Outlook, Janus.Windows.UI.Dock.PanelDockStyle.Left, True, New System.Drawing.Size(200, 456), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("4a4884f8-b39a-45df-a4e9-3bf63c4dc3f4"), New System.Guid("c64f93e0-1ed1-4c4d-aceb-d1b0f0d73621"), 32, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("bb799814-b296-4ef1-8720-474228f2ba2f"), New System.Guid("c64f93e0-1ed1-4c4d-aceb-d1b0f0d73621"), 32, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("c9dc631c-6361-4382-a5f4-519a18cfa241"), New System.Guid("c64f93e0-1ed1-4c4d-aceb-d1b0f0d73621"), 32, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("0c1b957f-6191-49f2-af8f-4a03405376c5"), New System.Guid("c64f93e0-1ed1-4c4d-aceb-d1b0f0d73621"), 32, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("03d444f7-c629-4803-9dc0-50ed2183a976"), Janus.Windows.UI.Dock.PanelGroupStyle.TaskList, Janus.Windows.UI.Dock.PanelDockStyle.Right, True, New System.Drawing.Size(190, 456), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("ff0fedcf-6331-4f01-afef-88378d8d191a"), New System.Guid("03d444f7-c629-4803-9dc0-50ed2183a976"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("c51ea463-d9bf-427b-9d13-2994b1114cdc"), New System.Guid("03d444f7-c629-4803-9dc0-50ed2183a976"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("7a074d46-288f-4770-a033-4adaa303aa6b"), New System.Guid("03d444f7-c629-4803-9dc0-50ed2183a976"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("df54bf17-2d30-4429-a6d8-0fb35859b88c"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(446, 190), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("96effdb8-b984-44a6-bb25-21a2dab84428"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(446, 266), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c64f93e0-1ed1-4c4d-aceb-d1b0f0d73621"), Janus.Windows.UI.Dock.PanelGroupStyle.Outlook, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("4a4884f8-b39a-45df-a4e9-3bf63c4dc3f4"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("bb799814-b296-4ef1-8720-474228f2ba2f"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c9dc631c-6361-4382-a5f4-519a18cfa241"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("0c1b957f-6191-49f2-af8f-4a03405376c5"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("55e48e3a-44ad-4283-8f29-465d26e3060c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("b4c21137-f490-44a9-8eb2-1d559e45fff2"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("03d444f7-c629-4803-9dc0-50ed2183a976"), Janus.Windows.UI.Dock.PanelGroupStyle.TaskList, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("ff0fedcf-6331-4f01-afef-88378d8d191a"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c51ea463-d9bf-427b-9d13-2994b1114cdc"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("7a074d46-288f-4770-a033-4adaa303aa6b"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("df54bf17-2d30-4429-a6d8-0fb35859b88c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("96effdb8-b984-44a6-bb25-21a2dab84428"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uipOutlookNavigator
        '
        Me.uipOutlookNavigator.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Office2003
        Me.uipOutlookNavigator.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Outlook
        Me.uipOutlookNavigator.ImageIndex = 9
        Me.uipOutlookNavigator.Location = New System.Drawing.Point(3, 3)
        Me.uipOutlookNavigator.Name = "uipOutlookNavigator"
        Me.uipOutlookNavigator.SelectedPanel = Me.uipContacts
        Me.uipOutlookNavigator.Size = New System.Drawing.Size(200, 456)
        Me.uipOutlookNavigator.TabDisplay = Janus.Windows.UI.Dock.TabDisplayMode.TextAndImage
        Me.uipOutlookNavigator.TabIndex = 18
        Me.uipOutlookNavigator.Text = "Outlook Navigator"
        Me.uipOutlookNavigator.TextAlignment = Janus.Windows.UI.Dock.PanelTextAlignment.Far
        '
        'uipMail
        '
        Me.uipMail.AllowResize = Janus.Windows.UI.InheritableBoolean.True
        Me.uipMail.CaptionDisplayMode = Janus.Windows.UI.Dock.PanelCaptionDisplayMode.Text
        Me.uipMail.ImageIndex = 0
        Me.uipMail.InnerContainer = Me.uipMailContainer
        Me.uipMail.LargeImageIndex = 0
        Me.uipMail.Location = New System.Drawing.Point(0, 0)
        Me.uipMail.Name = "uipMail"
        Me.uipMail.Size = New System.Drawing.Size(196, 435)
        Me.uipMail.TabIndex = 0
        Me.uipMail.Text = "Import Export"
        '
        'uipMailContainer
        '
        Me.uipMailContainer.Location = New System.Drawing.Point(1, 24)
        Me.uipMailContainer.Name = "uipMailContainer"
        Me.uipMailContainer.Size = New System.Drawing.Size(194, 411)
        Me.uipMailContainer.TabIndex = 0
        '
        'uipCalendar
        '
        Me.uipCalendar.ImageIndex = 1
        Me.uipCalendar.InnerContainer = Me.uipCalendarContainer
        Me.uipCalendar.LargeImageIndex = 1
        Me.uipCalendar.Location = New System.Drawing.Point(0, 0)
        Me.uipCalendar.Name = "uipCalendar"
        Me.uipCalendar.Size = New System.Drawing.Size(196, 435)
        Me.uipCalendar.TabIndex = 1
        Me.uipCalendar.Text = "To Do"
        '
        'uipCalendarContainer
        '
        Me.uipCalendarContainer.Location = New System.Drawing.Point(1, 24)
        Me.uipCalendarContainer.Name = "uipCalendarContainer"
        Me.uipCalendarContainer.Size = New System.Drawing.Size(194, 411)
        Me.uipCalendarContainer.TabIndex = 0
        '
        'uipContacts
        '
        Me.uipContacts.ImageIndex = 2
        Me.uipContacts.InnerContainer = Me.uipContactsContainer
        Me.uipContacts.LargeImageIndex = 2
        Me.uipContacts.Location = New System.Drawing.Point(0, 0)
        Me.uipContacts.Name = "uipContacts"
        Me.uipContacts.Size = New System.Drawing.Size(196, 435)
        Me.uipContacts.TabIndex = 2
        Me.uipContacts.Text = "Contacts"
        '
        'uipContactsContainer
        '
        Me.uipContactsContainer.Controls.Add(Me.ListView2)
        Me.uipContactsContainer.Location = New System.Drawing.Point(1, 24)
        Me.uipContactsContainer.Name = "uipContactsContainer"
        Me.uipContactsContainer.Size = New System.Drawing.Size(194, 411)
        Me.uipContactsContainer.TabIndex = 0
        '
        'uipTasks
        '
        Me.uipTasks.ImageIndex = 3
        Me.uipTasks.InnerContainer = Me.uipTasksContainer
        Me.uipTasks.LargeImageIndex = 3
        Me.uipTasks.Location = New System.Drawing.Point(0, 0)
        Me.uipTasks.Name = "uipTasks"
        Me.uipTasks.Size = New System.Drawing.Size(196, 435)
        Me.uipTasks.TabIndex = 3
        Me.uipTasks.Text = "Tasks"
        '
        'uipTasksContainer
        '
        Me.uipTasksContainer.Location = New System.Drawing.Point(1, 24)
        Me.uipTasksContainer.Name = "uipTasksContainer"
        Me.uipTasksContainer.Size = New System.Drawing.Size(194, 411)
        Me.uipTasksContainer.TabIndex = 0
        '
        'uipTaskPane
        '
        Me.uipTaskPane.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.TaskList
        Me.uipTaskPane.ImageIndex = 16
        Me.uipTaskPane.Location = New System.Drawing.Point(649, 3)
        Me.uipTaskPane.Name = "uipTaskPane"
        Me.uipTaskPane.SelectedPanel = Me.uipHelp
        Me.uipTaskPane.Size = New System.Drawing.Size(190, 456)
        Me.uipTaskPane.TabIndex = 19
        Me.uipTaskPane.Text = "Task Pane"
        '
        'uipHelp
        '
        Me.uipHelp.CaptionDisplayMode = Janus.Windows.UI.Dock.PanelCaptionDisplayMode.TextAndImage
        Me.uipHelp.ImageIndex = 7
        Me.uipHelp.InnerContainer = Me.uipHelpContainer
        Me.uipHelp.Location = New System.Drawing.Point(4, 0)
        Me.uipHelp.Name = "uipHelp"
        Me.uipHelp.Size = New System.Drawing.Size(186, 456)
        Me.uipHelp.TabIndex = 0
        Me.uipHelp.Text = "Help"
        '
        'uipHelpContainer
        '
        Me.uipHelpContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipHelpContainer.Name = "uipHelpContainer"
        Me.uipHelpContainer.Size = New System.Drawing.Size(184, 432)
        Me.uipHelpContainer.TabIndex = 0
        '
        'uipSearch
        '
        Me.uipSearch.CaptionDisplayMode = Janus.Windows.UI.Dock.PanelCaptionDisplayMode.TextAndImage
        Me.uipSearch.ImageIndex = 14
        Me.uipSearch.InnerContainer = Me.uipSearchContainer
        Me.uipSearch.Location = New System.Drawing.Point(4, 0)
        Me.uipSearch.Name = "uipSearch"
        Me.uipSearch.Size = New System.Drawing.Size(186, 456)
        Me.uipSearch.TabIndex = 1
        Me.uipSearch.Text = "Search"
        '
        'uipSearchContainer
        '
        Me.uipSearchContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipSearchContainer.Name = "uipSearchContainer"
        Me.uipSearchContainer.Size = New System.Drawing.Size(184, 432)
        Me.uipSearchContainer.TabIndex = 0
        '
        'uipClipboard
        '
        Me.uipClipboard.CaptionDisplayMode = Janus.Windows.UI.Dock.PanelCaptionDisplayMode.TextAndImage
        Me.uipClipboard.ImageIndex = 13
        Me.uipClipboard.InnerContainer = Me.uipClipboardContainer
        Me.uipClipboard.Location = New System.Drawing.Point(4, 0)
        Me.uipClipboard.Name = "uipClipboard"
        Me.uipClipboard.Size = New System.Drawing.Size(186, 456)
        Me.uipClipboard.TabIndex = 2
        Me.uipClipboard.Text = "Clipboard"
        '
        'uipClipboardContainer
        '
        Me.uipClipboardContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipClipboardContainer.Name = "uipClipboardContainer"
        Me.uipClipboardContainer.Size = New System.Drawing.Size(184, 432)
        Me.uipClipboardContainer.TabIndex = 0
        '
        'uipExtra
        '
        Me.uipExtra.CaptionDisplayMode = Janus.Windows.UI.Dock.PanelCaptionDisplayMode.TextAndImage
        Me.uipExtra.ImageIndex = 15
        Me.uipExtra.InnerContainer = Me.uipExtraContainer
        Me.uipExtra.Location = New System.Drawing.Point(203, 269)
        Me.uipExtra.Name = "uipExtra"
        Me.uipExtra.Size = New System.Drawing.Size(446, 190)
        Me.uipExtra.TabIndex = 20
        Me.uipExtra.Text = "Free Panel"
        '
        'uipExtraContainer
        '
        Me.uipExtraContainer.Location = New System.Drawing.Point(1, 27)
        Me.uipExtraContainer.Name = "uipExtraContainer"
        Me.uipExtraContainer.Size = New System.Drawing.Size(444, 162)
        Me.uipExtraContainer.TabIndex = 0
        '
        'uipContent
        '
        Me.uipContent.BorderPanel = Janus.Windows.UI.InheritableBoolean.False
        Me.uipContent.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipContent.InnerContainer = Me.uipContentContainer
        Me.uipContent.Location = New System.Drawing.Point(203, 3)
        Me.uipContent.Name = "uipContent"
        Me.uipContent.Size = New System.Drawing.Size(446, 266)
        Me.uipContent.TabIndex = 21
        '
        'uipContentContainer
        '
        Me.uipContentContainer.Controls.Add(Me.uiTab1)
        Me.uipContentContainer.Location = New System.Drawing.Point(0, 0)
        Me.uipContentContainer.Name = "uipContentContainer"
        Me.uipContentContainer.Size = New System.Drawing.Size(446, 266)
        Me.uipContentContainer.TabIndex = 0
        '
        'uiTab1
        '
        Me.uiTab1.BackColor = System.Drawing.SystemColors.Control
        Me.uiTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiTab1.FocusOnClick = False
        Me.uiTab1.ImageList = Me.smallimageList
        Me.uiTab1.Location = New System.Drawing.Point(0, 0)
        Me.uiTab1.Name = "uiTab1"
        Me.uiTab1.Size = New System.Drawing.Size(446, 266)
        Me.uiTab1.TabIndex = 14
        Me.uiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.uiTabPage1, Me.uiTabPage3, Me.UiTabPage2})
        Me.uiTab1.TabsStateStyles.HotFormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.uiTab1.TabsStateStyles.SelectedFormatStyle.FontBold = Janus.Windows.UI.TriState.True
        Me.uiTab1.Tag = ""
        Me.uiTab1.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.FoxPro
        '
        'uiTabPage1
        '
        Me.uiTabPage1.Controls.Add(Me.chkUseActiveCaption)
        Me.uiTabPage1.Controls.Add(Me.lblCaptionStyle)
        Me.uiTabPage1.Controls.Add(Me.cboCaptionStyle)
        Me.uiTabPage1.Controls.Add(Me.chkCloseButton)
        Me.uiTabPage1.Controls.Add(Me.btnNewPanel)
        Me.uiTabPage1.Controls.Add(Me.chkUseThemes)
        Me.uiTabPage1.Controls.Add(Me.lblAppearance)
        Me.uiTabPage1.Controls.Add(Me.cboAppearance)
        Me.uiTabPage1.Controls.Add(Me.cboInnerStyle)
        Me.uiTabPage1.Controls.Add(Me.lblInnerStyle)
        Me.uiTabPage1.Controls.Add(Me.chkAutoHideButton)
        Me.uiTabPage1.Controls.Add(Me.btnNewGroup)
        Me.uiTabPage1.Controls.Add(Me.lblTabStyle)
        Me.uiTabPage1.Controls.Add(Me.cboTabStyle)
        Me.uiTabPage1.ImageIndex = 12
        Me.uiTabPage1.Location = New System.Drawing.Point(1, 23)
        Me.uiTabPage1.Name = "uiTabPage1"
        Me.uiTabPage1.Size = New System.Drawing.Size(444, 242)
        Me.uiTabPage1.TabStop = True
        Me.uiTabPage1.Text = "  General Properties   "
        '
        'chkUseActiveCaption
        '
        Me.chkUseActiveCaption.BackColor = System.Drawing.Color.Transparent
        Me.chkUseActiveCaption.Checked = True
        Me.chkUseActiveCaption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseActiveCaption.Location = New System.Drawing.Point(8, 152)
        Me.chkUseActiveCaption.Name = "chkUseActiveCaption"
        Me.chkUseActiveCaption.Size = New System.Drawing.Size(160, 16)
        Me.chkUseActiveCaption.TabIndex = 18
        Me.chkUseActiveCaption.Text = "Use Active Caption Style:"
        Me.chkUseActiveCaption.UseVisualStyleBackColor = False
        '
        'lblCaptionStyle
        '
        Me.lblCaptionStyle.AutoSize = True
        Me.lblCaptionStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblCaptionStyle.Location = New System.Drawing.Point(8, 86)
        Me.lblCaptionStyle.Name = "lblCaptionStyle"
        Me.lblCaptionStyle.Size = New System.Drawing.Size(75, 13)
        Me.lblCaptionStyle.TabIndex = 17
        Me.lblCaptionStyle.Text = "Caption Style:"
        '
        'cboCaptionStyle
        '
        Me.cboCaptionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCaptionStyle.Location = New System.Drawing.Point(120, 82)
        Me.cboCaptionStyle.Name = "cboCaptionStyle"
        Me.cboCaptionStyle.Size = New System.Drawing.Size(184, 21)
        Me.cboCaptionStyle.TabIndex = 16
        '
        'chkCloseButton
        '
        Me.chkCloseButton.BackColor = System.Drawing.Color.Transparent
        Me.chkCloseButton.Checked = True
        Me.chkCloseButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCloseButton.Location = New System.Drawing.Point(216, 152)
        Me.chkCloseButton.Name = "chkCloseButton"
        Me.chkCloseButton.Size = New System.Drawing.Size(136, 16)
        Me.chkCloseButton.TabIndex = 15
        Me.chkCloseButton.Text = "Show Close Button"
        Me.chkCloseButton.UseVisualStyleBackColor = False
        '
        'btnNewPanel
        '
        Me.btnNewPanel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewPanel.Location = New System.Drawing.Point(320, 18)
        Me.btnNewPanel.Name = "btnNewPanel"
        Me.btnNewPanel.Size = New System.Drawing.Size(104, 24)
        Me.btnNewPanel.TabIndex = 11
        Me.btnNewPanel.Text = "New Panel"
        '
        'chkUseThemes
        '
        Me.chkUseThemes.BackColor = System.Drawing.Color.Transparent
        Me.chkUseThemes.Checked = True
        Me.chkUseThemes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseThemes.Location = New System.Drawing.Point(8, 184)
        Me.chkUseThemes.Name = "chkUseThemes"
        Me.chkUseThemes.Size = New System.Drawing.Size(184, 16)
        Me.chkUseThemes.TabIndex = 10
        Me.chkUseThemes.Text = "Use Windows XP Visual Styles"
        Me.chkUseThemes.UseVisualStyleBackColor = False
        '
        'lblAppearance
        '
        Me.lblAppearance.AutoSize = True
        Me.lblAppearance.BackColor = System.Drawing.Color.Transparent
        Me.lblAppearance.Location = New System.Drawing.Point(8, 24)
        Me.lblAppearance.Name = "lblAppearance"
        Me.lblAppearance.Size = New System.Drawing.Size(92, 13)
        Me.lblAppearance.TabIndex = 9
        Me.lblAppearance.Text = "Panel Apperance:"
        '
        'cboAppearance
        '
        Me.cboAppearance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAppearance.Location = New System.Drawing.Point(120, 20)
        Me.cboAppearance.Name = "cboAppearance"
        Me.cboAppearance.Size = New System.Drawing.Size(184, 21)
        Me.cboAppearance.TabIndex = 8
        '
        'cboInnerStyle
        '
        Me.cboInnerStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInnerStyle.Location = New System.Drawing.Point(120, 51)
        Me.cboInnerStyle.Name = "cboInnerStyle"
        Me.cboInnerStyle.Size = New System.Drawing.Size(184, 21)
        Me.cboInnerStyle.TabIndex = 16
        '
        'lblInnerStyle
        '
        Me.lblInnerStyle.AutoSize = True
        Me.lblInnerStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblInnerStyle.Location = New System.Drawing.Point(8, 55)
        Me.lblInnerStyle.Name = "lblInnerStyle"
        Me.lblInnerStyle.Size = New System.Drawing.Size(90, 13)
        Me.lblInnerStyle.TabIndex = 9
        Me.lblInnerStyle.Text = "Inner Area Style:"
        '
        'chkAutoHideButton
        '
        Me.chkAutoHideButton.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoHideButton.Checked = True
        Me.chkAutoHideButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoHideButton.Location = New System.Drawing.Point(216, 184)
        Me.chkAutoHideButton.Name = "chkAutoHideButton"
        Me.chkAutoHideButton.Size = New System.Drawing.Size(160, 16)
        Me.chkAutoHideButton.TabIndex = 15
        Me.chkAutoHideButton.Text = "Show Auto Hide Button"
        Me.chkAutoHideButton.UseVisualStyleBackColor = False
        '
        'btnNewGroup
        '
        Me.btnNewGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewGroup.Location = New System.Drawing.Point(320, 56)
        Me.btnNewGroup.Name = "btnNewGroup"
        Me.btnNewGroup.Size = New System.Drawing.Size(104, 24)
        Me.btnNewGroup.TabIndex = 11
        Me.btnNewGroup.Text = "New Group"
        '
        'lblTabStyle
        '
        Me.lblTabStyle.AutoSize = True
        Me.lblTabStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblTabStyle.Location = New System.Drawing.Point(8, 120)
        Me.lblTabStyle.Name = "lblTabStyle"
        Me.lblTabStyle.Size = New System.Drawing.Size(94, 13)
        Me.lblTabStyle.TabIndex = 17
        Me.lblTabStyle.Text = "Default Tab Style:"
        '
        'cboTabStyle
        '
        Me.cboTabStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTabStyle.Location = New System.Drawing.Point(120, 112)
        Me.cboTabStyle.Name = "cboTabStyle"
        Me.cboTabStyle.Size = New System.Drawing.Size(184, 21)
        Me.cboTabStyle.TabIndex = 16
        '
        'uiTabPage3
        '
        Me.uiTabPage3.Controls.Add(Me.btnClear)
        Me.uiTabPage3.Controls.Add(Me.listView1)
        Me.uiTabPage3.Location = New System.Drawing.Point(1, 23)
        Me.uiTabPage3.Name = "uiTabPage3"
        Me.uiTabPage3.Size = New System.Drawing.Size(444, 242)
        Me.uiTabPage3.TabStop = True
        Me.uiTabPage3.Text = "Events"
        Me.uiTabPage3.Visible = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Location = New System.Drawing.Point(328, 8)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 24)
        Me.btnClear.TabIndex = 1
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'listView1
        '
        Me.listView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.listView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnEvent, Me.columnItem})
        Me.listView1.FullRowSelect = True
        Me.listView1.GridLines = True
        Me.listView1.Location = New System.Drawing.Point(8, 40)
        Me.listView1.Name = "listView1"
        Me.listView1.Size = New System.Drawing.Size(428, 196)
        Me.listView1.TabIndex = 0
        Me.listView1.UseCompatibleStateImageBehavior = False
        Me.listView1.View = System.Windows.Forms.View.Details
        '
        'columnEvent
        '
        Me.columnEvent.Text = "Event"
        Me.columnEvent.Width = 240
        '
        'columnItem
        '
        Me.columnItem.Text = "Item"
        Me.columnItem.Width = 180
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiTabPage2.Controls.Add(Me.PictureBox1)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 23)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(444, 242)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "About"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.EMS
        Me.PictureBox1.Location = New System.Drawing.Point(124, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(203, 109)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ListView2
        '
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Contact})
        Me.ListView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        ListViewGroup1.Header = "Managing Director"
        ListViewGroup1.Name = "ListViewGroup1"
        ListViewGroup2.Header = "Technical Director"
        ListViewGroup2.Name = "ListViewGroup2"
        ListViewGroup3.Header = "Client Director"
        ListViewGroup3.Name = "ListViewGroup3"
        ListViewGroup4.Header = "Products Director"
        ListViewGroup4.Name = "ListViewGroup4"
        Me.ListView2.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3, ListViewGroup4})
        Me.ListView2.LabelWrap = False
        Me.ListView2.Location = New System.Drawing.Point(0, 0)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(194, 411)
        Me.ListView2.TabIndex = 0
        Me.ListView2.UseCompatibleStateImageBehavior = False
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(842, 462)
        Me.Controls.Add(Me.uipContent)
        Me.Controls.Add(Me.uipExtra)
        Me.Controls.Add(Me.uipTaskPane)
        Me.Controls.Add(Me.uipOutlookNavigator)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "MainForm"
        Me.Text = "WASP Test"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipOutlookNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipOutlookNavigator.ResumeLayout(False)
        CType(Me.uipMail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMail.ResumeLayout(False)
        CType(Me.uipCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCalendar.ResumeLayout(False)
        CType(Me.uipContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipContacts.ResumeLayout(False)
        Me.uipContactsContainer.ResumeLayout(False)
        CType(Me.uipTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTasks.ResumeLayout(False)
        CType(Me.uipTaskPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTaskPane.ResumeLayout(False)
        CType(Me.uipHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipHelp.ResumeLayout(False)
        CType(Me.uipSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipSearch.ResumeLayout(False)
        CType(Me.uipClipboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipClipboard.ResumeLayout(False)
        CType(Me.uipExtra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipExtra.ResumeLayout(False)
        CType(Me.uipContent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipContent.ResumeLayout(False)
        Me.uipContentContainer.ResumeLayout(False)
        CType(Me.uiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTab1.ResumeLayout(False)
        Me.uiTabPage1.ResumeLayout(False)
        Me.uiTabPage1.PerformLayout()
        Me.uiTabPage3.ResumeLayout(False)
        Me.UiTabPage2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents largeImageList As System.Windows.Forms.ImageList
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents uiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents chkUseActiveCaption As System.Windows.Forms.CheckBox
    Friend WithEvents lblCaptionStyle As System.Windows.Forms.Label
    Friend WithEvents cboCaptionStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkCloseButton As System.Windows.Forms.CheckBox
    Friend WithEvents btnNewPanel As System.Windows.Forms.Button
    Friend WithEvents chkUseThemes As System.Windows.Forms.CheckBox
    Friend WithEvents lblAppearance As System.Windows.Forms.Label
    Friend WithEvents cboAppearance As System.Windows.Forms.ComboBox
    Friend WithEvents cboInnerStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblInnerStyle As System.Windows.Forms.Label
    Friend WithEvents chkAutoHideButton As System.Windows.Forms.CheckBox
    Friend WithEvents btnNewGroup As System.Windows.Forms.Button
    Friend WithEvents lblTabStyle As System.Windows.Forms.Label
    Friend WithEvents cboTabStyle As System.Windows.Forms.ComboBox
    Friend WithEvents uiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents listView1 As System.Windows.Forms.ListView
    Friend WithEvents columnEvent As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents uipOutlookNavigator As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uipMail As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipCalendar As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipContacts As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipTasks As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipTaskPane As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uipHelp As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipSearch As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipClipboard As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipExtra As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipContent As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipMailContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipCalendarContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipContactsContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipTasksContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipHelpContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipSearchContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipClipboardContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipExtraContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipContentContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents smallimageList As System.Windows.Forms.ImageList
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Contact As System.Windows.Forms.ColumnHeader

End Class
