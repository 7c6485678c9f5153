<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewPanelForm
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
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.uiTab1 = New Janus.Windows.UI.Tab.UITab
        Me.uiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.chkAllowDrag = New System.Windows.Forms.CheckBox
        Me.chkAutoHide = New System.Windows.Forms.CheckBox
        Me.cboInnerStyle = New System.Windows.Forms.ComboBox
        Me.lblDockStyle = New System.Windows.Forms.Label
        Me.cboDockStyle = New System.Windows.Forms.ComboBox
        Me.txtText = New System.Windows.Forms.TextBox
        Me.lblText = New System.Windows.Forms.Label
        Me.lblInnerStyle = New System.Windows.Forms.Label
        Me.lblDockState = New System.Windows.Forms.Label
        Me.cboDockState = New System.Windows.Forms.ComboBox
        Me.chkAllowResize = New System.Windows.Forms.CheckBox
        Me.chkAllowDrop = New System.Windows.Forms.CheckBox
        Me.cboCaptionStyle = New System.Windows.Forms.ComboBox
        Me.lblCaptionStyle = New System.Windows.Forms.Label
        Me.uiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.propertyGrid1 = New System.Windows.Forms.PropertyGrid
        CType(Me.uiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTab1.SuspendLayout()
        Me.uiTabPage1.SuspendLayout()
        Me.uiTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(288, 264)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(192, 264)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'uiTab1
        '
        Me.uiTab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uiTab1.Controls.Add(Me.uiTabPage1)
        Me.uiTab1.Controls.Add(Me.uiTabPage2)
        Me.uiTab1.Location = New System.Drawing.Point(8, 8)
        Me.uiTab1.Name = "uiTab1"
        Me.uiTab1.Size = New System.Drawing.Size(370, 248)
        Me.uiTab1.TabIndex = 6
        Me.uiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.uiTabPage1, Me.uiTabPage2})
        '
        'uiTabPage1
        '
        Me.uiTabPage1.Controls.Add(Me.chkAllowDrag)
        Me.uiTabPage1.Controls.Add(Me.chkAutoHide)
        Me.uiTabPage1.Controls.Add(Me.cboInnerStyle)
        Me.uiTabPage1.Controls.Add(Me.lblDockStyle)
        Me.uiTabPage1.Controls.Add(Me.cboDockStyle)
        Me.uiTabPage1.Controls.Add(Me.txtText)
        Me.uiTabPage1.Controls.Add(Me.lblText)
        Me.uiTabPage1.Controls.Add(Me.lblInnerStyle)
        Me.uiTabPage1.Controls.Add(Me.lblDockState)
        Me.uiTabPage1.Controls.Add(Me.cboDockState)
        Me.uiTabPage1.Controls.Add(Me.chkAllowResize)
        Me.uiTabPage1.Controls.Add(Me.chkAllowDrop)
        Me.uiTabPage1.Controls.Add(Me.cboCaptionStyle)
        Me.uiTabPage1.Controls.Add(Me.lblCaptionStyle)
        Me.uiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.uiTabPage1.Name = "uiTabPage1"
        Me.uiTabPage1.Size = New System.Drawing.Size(366, 224)
        Me.uiTabPage1.TabIndex = 0
        Me.uiTabPage1.TabStop = True
        Me.uiTabPage1.Text = "General Properties"
        '
        'chkAllowDrag
        '
        Me.chkAllowDrag.BackColor = System.Drawing.Color.Transparent
        Me.chkAllowDrag.Checked = True
        Me.chkAllowDrag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowDrag.Location = New System.Drawing.Point(16, 200)
        Me.chkAllowDrag.Name = "chkAllowDrag"
        Me.chkAllowDrag.Size = New System.Drawing.Size(128, 16)
        Me.chkAllowDrag.TabIndex = 10
        Me.chkAllowDrag.Text = "Allow Drag"
        Me.chkAllowDrag.UseVisualStyleBackColor = False
        '
        'chkAutoHide
        '
        Me.chkAutoHide.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoHide.Location = New System.Drawing.Point(16, 168)
        Me.chkAutoHide.Name = "chkAutoHide"
        Me.chkAutoHide.Size = New System.Drawing.Size(80, 16)
        Me.chkAutoHide.TabIndex = 9
        Me.chkAutoHide.Text = "Auto Hide"
        Me.chkAutoHide.UseVisualStyleBackColor = False
        '
        'cboInnerStyle
        '
        Me.cboInnerStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInnerStyle.ItemHeight = 13
        Me.cboInnerStyle.Location = New System.Drawing.Point(112, 136)
        Me.cboInnerStyle.Name = "cboInnerStyle"
        Me.cboInnerStyle.Size = New System.Drawing.Size(248, 21)
        Me.cboInnerStyle.TabIndex = 8
        '
        'lblDockStyle
        '
        Me.lblDockStyle.AutoSize = True
        Me.lblDockStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblDockStyle.Location = New System.Drawing.Point(16, 47)
        Me.lblDockStyle.Name = "lblDockStyle"
        Me.lblDockStyle.Size = New System.Drawing.Size(62, 13)
        Me.lblDockStyle.TabIndex = 6
        Me.lblDockStyle.Text = "Dock Style:"
        '
        'cboDockStyle
        '
        Me.cboDockStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDockStyle.Location = New System.Drawing.Point(112, 43)
        Me.cboDockStyle.Name = "cboDockStyle"
        Me.cboDockStyle.Size = New System.Drawing.Size(248, 21)
        Me.cboDockStyle.TabIndex = 5
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(112, 12)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(248, 20)
        Me.txtText.TabIndex = 4
        Me.txtText.Text = "New Panel"
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Location = New System.Drawing.Point(16, 16)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(31, 13)
        Me.lblText.TabIndex = 6
        Me.lblText.Text = "Text:"
        '
        'lblInnerStyle
        '
        Me.lblInnerStyle.AutoSize = True
        Me.lblInnerStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblInnerStyle.Location = New System.Drawing.Point(16, 136)
        Me.lblInnerStyle.Name = "lblInnerStyle"
        Me.lblInnerStyle.Size = New System.Drawing.Size(60, 13)
        Me.lblInnerStyle.TabIndex = 6
        Me.lblInnerStyle.Text = "Inner Style:"
        '
        'lblDockState
        '
        Me.lblDockState.AutoSize = True
        Me.lblDockState.BackColor = System.Drawing.Color.Transparent
        Me.lblDockState.Location = New System.Drawing.Point(16, 78)
        Me.lblDockState.Name = "lblDockState"
        Me.lblDockState.Size = New System.Drawing.Size(64, 13)
        Me.lblDockState.TabIndex = 6
        Me.lblDockState.Text = "Dock State:"
        '
        'cboDockState
        '
        Me.cboDockState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDockState.Location = New System.Drawing.Point(112, 74)
        Me.cboDockState.Name = "cboDockState"
        Me.cboDockState.Size = New System.Drawing.Size(248, 21)
        Me.cboDockState.TabIndex = 5
        '
        'chkAllowResize
        '
        Me.chkAllowResize.BackColor = System.Drawing.Color.Transparent
        Me.chkAllowResize.Checked = True
        Me.chkAllowResize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowResize.Location = New System.Drawing.Point(184, 168)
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
        Me.chkAllowDrop.Location = New System.Drawing.Point(184, 200)
        Me.chkAllowDrop.Name = "chkAllowDrop"
        Me.chkAllowDrop.Size = New System.Drawing.Size(128, 16)
        Me.chkAllowDrop.TabIndex = 10
        Me.chkAllowDrop.Text = "Allow Panel Drop"
        Me.chkAllowDrop.UseVisualStyleBackColor = False
        '
        'cboCaptionStyle
        '
        Me.cboCaptionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCaptionStyle.Location = New System.Drawing.Point(112, 104)
        Me.cboCaptionStyle.Name = "cboCaptionStyle"
        Me.cboCaptionStyle.Size = New System.Drawing.Size(248, 21)
        Me.cboCaptionStyle.TabIndex = 8
        '
        'lblCaptionStyle
        '
        Me.lblCaptionStyle.AutoSize = True
        Me.lblCaptionStyle.BackColor = System.Drawing.Color.Transparent
        Me.lblCaptionStyle.Location = New System.Drawing.Point(16, 104)
        Me.lblCaptionStyle.Name = "lblCaptionStyle"
        Me.lblCaptionStyle.Size = New System.Drawing.Size(72, 13)
        Me.lblCaptionStyle.TabIndex = 6
        Me.lblCaptionStyle.Text = "Caption Style:"
        '
        'uiTabPage2
        '
        Me.uiTabPage2.Controls.Add(Me.propertyGrid1)
        Me.uiTabPage2.Location = New System.Drawing.Point(1, 21)
        Me.uiTabPage2.Name = "uiTabPage2"
        Me.uiTabPage2.Size = New System.Drawing.Size(370, 248)
        Me.uiTabPage2.TabIndex = 1
        Me.uiTabPage2.TabStop = True
        Me.uiTabPage2.Text = "All Properties"
        Me.uiTabPage2.Visible = False
        '
        'propertyGrid1
        '
        Me.propertyGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.propertyGrid1.HelpVisible = False
        Me.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGrid1.Location = New System.Drawing.Point(8, 16)
        Me.propertyGrid1.Name = "propertyGrid1"
        Me.propertyGrid1.Size = New System.Drawing.Size(350, 224)
        Me.propertyGrid1.TabIndex = 0
        Me.propertyGrid1.ToolbarVisible = False
        '
        'NewPanelForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(390, 294)
        Me.Controls.Add(Me.uiTab1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "NewPanelForm"
        Me.Text = "New Panel"
        CType(Me.uiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTab1.ResumeLayout(False)
        Me.uiTabPage1.ResumeLayout(False)
        Me.uiTabPage1.PerformLayout()
        Me.uiTabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents uiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents uiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents chkAllowDrag As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoHide As System.Windows.Forms.CheckBox
    Friend WithEvents cboInnerStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblDockStyle As System.Windows.Forms.Label
    Friend WithEvents cboDockStyle As System.Windows.Forms.ComboBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lblInnerStyle As System.Windows.Forms.Label
    Friend WithEvents lblDockState As System.Windows.Forms.Label
    Friend WithEvents cboDockState As System.Windows.Forms.ComboBox
    Friend WithEvents chkAllowResize As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowDrop As System.Windows.Forms.CheckBox
    Friend WithEvents cboCaptionStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblCaptionStyle As System.Windows.Forms.Label
    Friend WithEvents uiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents propertyGrid1 As System.Windows.Forms.PropertyGrid

End Class
