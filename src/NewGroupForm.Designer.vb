<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewGroupForm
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
        Me.uiTab1 = New Janus.Windows.UI.Tab.UITab
        Me.uiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.lblGroupStyle = New System.Windows.Forms.Label
        Me.chkAllowDrag = New System.Windows.Forms.CheckBox
        Me.chkAutoHide = New System.Windows.Forms.CheckBox
        Me.lblDockStyle = New System.Windows.Forms.Label
        Me.cboDockStyle = New System.Windows.Forms.ComboBox
        Me.lblDockState = New System.Windows.Forms.Label
        Me.cboDockState = New System.Windows.Forms.ComboBox
        Me.chkAllowResize = New System.Windows.Forms.CheckBox
        Me.chkAllowDrop = New System.Windows.Forms.CheckBox
        Me.cboCaptionStyle = New System.Windows.Forms.ComboBox
        Me.lblCaptionStyle = New System.Windows.Forms.Label
        Me.chkStaticGroup = New System.Windows.Forms.CheckBox
        Me.cboGroupStyle = New System.Windows.Forms.ComboBox
        Me.uiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.propertyGrid1 = New System.Windows.Forms.PropertyGrid
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        CType(Me.uiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTab1.SuspendLayout()
        Me.uiTabPage1.SuspendLayout()
        Me.uiTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'uiTab1
        '
        Me.uiTab1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.uiTab1.Controls.Add(Me.uiTabPage1)
        Me.uiTab1.Controls.Add(Me.uiTabPage2)
        Me.uiTab1.Location = New System.Drawing.Point(7, 7)
        Me.uiTab1.Name = "uiTab1"
        Me.uiTab1.Size = New System.Drawing.Size(384, 240)
        Me.uiTab1.TabIndex = 9
        Me.uiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.uiTabPage1, Me.uiTabPage2})
        '
        'uiTabPage1
        '
        Me.uiTabPage1.Controls.Add(Me.lblGroupStyle)
        Me.uiTabPage1.Controls.Add(Me.chkAllowDrag)
        Me.uiTabPage1.Controls.Add(Me.chkAutoHide)
        Me.uiTabPage1.Controls.Add(Me.lblDockStyle)
        Me.uiTabPage1.Controls.Add(Me.cboDockStyle)
        Me.uiTabPage1.Controls.Add(Me.lblDockState)
        Me.uiTabPage1.Controls.Add(Me.cboDockState)
        Me.uiTabPage1.Controls.Add(Me.chkAllowResize)
        Me.uiTabPage1.Controls.Add(Me.chkAllowDrop)
        Me.uiTabPage1.Controls.Add(Me.cboCaptionStyle)
        Me.uiTabPage1.Controls.Add(Me.lblCaptionStyle)
        Me.uiTabPage1.Controls.Add(Me.chkStaticGroup)
        Me.uiTabPage1.Controls.Add(Me.cboGroupStyle)
        Me.uiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.uiTabPage1.Name = "uiTabPage1"
        Me.uiTabPage1.Size = New System.Drawing.Size(380, 216)
        Me.uiTabPage1.TabIndex = 0
        Me.uiTabPage1.TabStop = True
        Me.uiTabPage1.Text = "General Properties"
        '
        'lblGroupStyle
        '
        Me.lblGroupStyle.AutoSize = True
        Me.lblGroupStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupStyle.Location = New System.Drawing.Point(16, 16)
        Me.lblGroupStyle.Name = "lblGroupStyle"
        Me.lblGroupStyle.Size = New System.Drawing.Size(62, 13)
        Me.lblGroupStyle.TabIndex = 11
        Me.lblGroupStyle.Text = "Group Style"
        '
        'chkAllowDrag
        '
        Me.chkAllowDrag.BackColor = System.Drawing.Color.Transparent
        Me.chkAllowDrag.Checked = True
        Me.chkAllowDrag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowDrag.Location = New System.Drawing.Point(16, 160)
        Me.chkAllowDrag.Name = "chkAllowDrag"
        Me.chkAllowDrag.Size = New System.Drawing.Size(128, 16)
        Me.chkAllowDrag.TabIndex = 10
        Me.chkAllowDrag.Text = "Allow Drag"
        Me.chkAllowDrag.UseVisualStyleBackColor = False
        '
        'chkAutoHide
        '
        Me.chkAutoHide.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoHide.Location = New System.Drawing.Point(16, 128)
        Me.chkAutoHide.Name = "chkAutoHide"
        Me.chkAutoHide.Size = New System.Drawing.Size(80, 16)
        Me.chkAutoHide.TabIndex = 9
        Me.chkAutoHide.Text = "Auto Hide"
        Me.chkAutoHide.UseVisualStyleBackColor = False
        '
        'lblDockStyle
        '
        Me.lblDockStyle.AutoSize = True
        Me.lblDockStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblDockStyle.Location = New System.Drawing.Point(16, 44)
        Me.lblDockStyle.Name = "lblDockStyle"
        Me.lblDockStyle.Size = New System.Drawing.Size(62, 13)
        Me.lblDockStyle.TabIndex = 6
        Me.lblDockStyle.Text = "Dock Style:"
        '
        'cboDockStyle
        '
        Me.cboDockStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDockStyle.Location = New System.Drawing.Point(112, 40)
        Me.cboDockStyle.Name = "cboDockStyle"
        Me.cboDockStyle.Size = New System.Drawing.Size(248, 21)
        Me.cboDockStyle.TabIndex = 5
        '
        'lblDockState
        '
        Me.lblDockState.AutoSize = True
        Me.lblDockState.BackColor = System.Drawing.Color.Transparent
        Me.lblDockState.Location = New System.Drawing.Point(16, 72)
        Me.lblDockState.Name = "lblDockState"
        Me.lblDockState.Size = New System.Drawing.Size(64, 13)
        Me.lblDockState.TabIndex = 6
        Me.lblDockState.Text = "Dock State:"
        '
        'cboDockState
        '
        Me.cboDockState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDockState.Location = New System.Drawing.Point(112, 68)
        Me.cboDockState.Name = "cboDockState"
        Me.cboDockState.Size = New System.Drawing.Size(248, 21)
        Me.cboDockState.TabIndex = 5
        '
        'chkAllowResize
        '
        Me.chkAllowResize.BackColor = System.Drawing.Color.Transparent
        Me.chkAllowResize.Checked = True
        Me.chkAllowResize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowResize.Location = New System.Drawing.Point(184, 128)
        Me.chkAllowResize.Name = "chkAllowResize"
        Me.chkAllowResize.Size = New System.Drawing.Size(128, 16)
        Me.chkAllowResize.TabIndex = 10
        Me.chkAllowResize.Text = "Allow Resize"
        Me.chkAllowResize.UseVisualStyleBackColor = False
        '
        'chkAllowDrop
        '
        Me.chkAllowDrop.BackColor = System.Drawing.Color.Transparent
        Me.chkAllowDrop.Checked = True
        Me.chkAllowDrop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowDrop.Location = New System.Drawing.Point(184, 160)
        Me.chkAllowDrop.Name = "chkAllowDrop"
        Me.chkAllowDrop.Size = New System.Drawing.Size(128, 16)
        Me.chkAllowDrop.TabIndex = 10
        Me.chkAllowDrop.Text = "Allow Panel Drop"
        Me.chkAllowDrop.UseVisualStyleBackColor = False
        '
        'cboCaptionStyle
        '
        Me.cboCaptionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCaptionStyle.Location = New System.Drawing.Point(112, 96)
        Me.cboCaptionStyle.Name = "cboCaptionStyle"
        Me.cboCaptionStyle.Size = New System.Drawing.Size(248, 21)
        Me.cboCaptionStyle.TabIndex = 8
        '
        'lblCaptionStyle
        '
        Me.lblCaptionStyle.AutoSize = True
        Me.lblCaptionStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblCaptionStyle.Location = New System.Drawing.Point(16, 100)
        Me.lblCaptionStyle.Name = "lblCaptionStyle"
        Me.lblCaptionStyle.Size = New System.Drawing.Size(72, 13)
        Me.lblCaptionStyle.TabIndex = 6
        Me.lblCaptionStyle.Text = "Caption Style:"
        '
        'chkStaticGroup
        '
        Me.chkStaticGroup.BackColor = System.Drawing.Color.Transparent
        Me.chkStaticGroup.Location = New System.Drawing.Point(16, 192)
        Me.chkStaticGroup.Name = "chkStaticGroup"
        Me.chkStaticGroup.Size = New System.Drawing.Size(160, 16)
        Me.chkStaticGroup.TabIndex = 0
        Me.chkStaticGroup.Text = "Static Group"
        Me.chkStaticGroup.UseVisualStyleBackColor = False
        '
        'cboGroupStyle
        '
        Me.cboGroupStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupStyle.Location = New System.Drawing.Point(112, 12)
        Me.cboGroupStyle.Name = "cboGroupStyle"
        Me.cboGroupStyle.Size = New System.Drawing.Size(248, 21)
        Me.cboGroupStyle.TabIndex = 5
        '
        'uiTabPage2
        '
        Me.uiTabPage2.Controls.Add(Me.propertyGrid1)
        Me.uiTabPage2.Location = New System.Drawing.Point(1, 21)
        Me.uiTabPage2.Name = "uiTabPage2"
        Me.uiTabPage2.Size = New System.Drawing.Size(384, 240)
        Me.uiTabPage2.TabIndex = 1
        Me.uiTabPage2.TabStop = True
        Me.uiTabPage2.Text = "All Properties"
        Me.uiTabPage2.Visible = False
        '
        'propertyGrid1
        '
        Me.propertyGrid1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.propertyGrid1.HelpVisible = False
        Me.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGrid1.Location = New System.Drawing.Point(8, 16)
        Me.propertyGrid1.Name = "propertyGrid1"
        Me.propertyGrid1.Size = New System.Drawing.Size(364, 216)
        Me.propertyGrid1.TabIndex = 0
        Me.propertyGrid1.ToolbarVisible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(207, 255)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(303, 255)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        '
        'NewGroupForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(398, 286)
        Me.Controls.Add(Me.uiTab1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "NewGroupForm"
        Me.Text = "New Group"
        CType(Me.uiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTab1.ResumeLayout(False)
        Me.uiTabPage1.ResumeLayout(False)
        Me.uiTabPage1.PerformLayout()
        Me.uiTabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents uiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents lblGroupStyle As System.Windows.Forms.Label
    Friend WithEvents chkAllowDrag As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoHide As System.Windows.Forms.CheckBox
    Friend WithEvents lblDockStyle As System.Windows.Forms.Label
    Friend WithEvents cboDockStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblDockState As System.Windows.Forms.Label
    Friend WithEvents cboDockState As System.Windows.Forms.ComboBox
    Friend WithEvents chkAllowResize As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowDrop As System.Windows.Forms.CheckBox
    Friend WithEvents cboCaptionStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblCaptionStyle As System.Windows.Forms.Label
    Friend WithEvents chkStaticGroup As System.Windows.Forms.CheckBox
    Friend WithEvents cboGroupStyle As System.Windows.Forms.ComboBox
    Friend WithEvents uiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents propertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
