<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrowserDetails
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BrowserDetails))
        Me.objPanelBrowser = New System.Windows.Forms.Panel
        Me.objUrl = New System.Windows.Forms.ComboBox
        Me.objDetailsBrowser = New System.Windows.Forms.WebBrowser
        Me.objBrowserHeader = New IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
        Me.objIcon = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdBack = New System.Windows.Forms.ToolStripButton
        Me.cmdNext = New System.Windows.Forms.ToolStripButton
        Me.cmdStop = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdRefresh = New System.Windows.Forms.ToolStripButton
        Me.objBrowserProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.objPanelBrowser.SuspendLayout()
        Me.objBrowserHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'objPanelBrowser
        '
        Me.objPanelBrowser.Controls.Add(Me.objDetailsBrowser)
        Me.objPanelBrowser.Controls.Add(Me.objUrl)
        Me.objPanelBrowser.Controls.Add(Me.objBrowserHeader)
        Me.objPanelBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objPanelBrowser.Location = New System.Drawing.Point(0, 0)
        Me.objPanelBrowser.Name = "objPanelBrowser"
        Me.objPanelBrowser.Size = New System.Drawing.Size(552, 493)
        Me.objPanelBrowser.TabIndex = 21
        '
        'objUrl
        '
        Me.objUrl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.objUrl.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.HistoryList
        Me.objUrl.Dock = System.Windows.Forms.DockStyle.Top
        Me.objUrl.FormattingEnabled = True
        Me.objUrl.Location = New System.Drawing.Point(0, 23)
        Me.objUrl.Name = "objUrl"
        Me.objUrl.Size = New System.Drawing.Size(552, 21)
        Me.objUrl.TabIndex = 10
        '
        'objDetailsBrowser
        '
        Me.objDetailsBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objDetailsBrowser.Location = New System.Drawing.Point(0, 44)
        Me.objDetailsBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.objDetailsBrowser.Name = "objDetailsBrowser"
        Me.objDetailsBrowser.Size = New System.Drawing.Size(552, 449)
        Me.objDetailsBrowser.TabIndex = 8
        Me.objDetailsBrowser.Url = New System.Uri("", System.UriKind.Relative)
        '
        'objBrowserHeader
        '
        Me.objBrowserHeader.AutoSize = False
        Me.objBrowserHeader.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.objBrowserHeader.ForeColor = System.Drawing.Color.Black
        Me.objBrowserHeader.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.objBrowserHeader.HeaderStyle = IXREZO.Framework.Components.Controls.Windows.Forms.AreaHeaderStyle.Office
        Me.objBrowserHeader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.objIcon, Me.ToolStripSeparator3, Me.cmdBack, Me.cmdNext, Me.cmdStop, Me.ToolStripSeparator9, Me.cmdRefresh, Me.objBrowserProgress})
        Me.objBrowserHeader.Location = New System.Drawing.Point(0, 0)
        Me.objBrowserHeader.Name = "objBrowserHeader"
        Me.objBrowserHeader.Padding = New System.Windows.Forms.Padding(5, 0, 1, 0)
        Me.objBrowserHeader.Size = New System.Drawing.Size(552, 23)
        Me.objBrowserHeader.TabIndex = 9
        Me.objBrowserHeader.Text = "HeaderStrip1"
        '
        'objIcon
        '
        Me.objIcon.Image = CType(resources.GetObject("objIcon.Image"), System.Drawing.Image)
        Me.objIcon.Name = "objIcon"
        Me.objIcon.Size = New System.Drawing.Size(16, 20)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'cmdBack
        '
        Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
        Me.cmdBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(49, 20)
        Me.cmdBack.Text = "&Back"
        '
        'cmdNext
        '
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(50, 20)
        Me.cmdNext.Text = "&Next"
        '
        'cmdStop
        '
        Me.cmdStop.Image = CType(resources.GetObject("cmdStop.Image"), System.Drawing.Image)
        Me.cmdStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(49, 20)
        Me.cmdStop.Text = "&Stop"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 23)
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Image = CType(resources.GetObject("cmdRefresh.Image"), System.Drawing.Image)
        Me.cmdRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(65, 20)
        Me.cmdRefresh.Text = "&Refresh"
        '
        'objBrowserProgress
        '
        Me.objBrowserProgress.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.objBrowserProgress.Name = "objBrowserProgress"
        Me.objBrowserProgress.Size = New System.Drawing.Size(100, 20)
        '
        'BrowserDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.objPanelBrowser)
        Me.Name = "BrowserDetails"
        Me.Size = New System.Drawing.Size(552, 493)
        Me.objPanelBrowser.ResumeLayout(False)
        Me.objBrowserHeader.ResumeLayout(False)
        Me.objBrowserHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents objPanelBrowser As System.Windows.Forms.Panel
    Friend WithEvents objUrl As System.Windows.Forms.ComboBox
    Friend WithEvents objDetailsBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents objBrowserHeader As IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
    Friend WithEvents objIcon As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents objBrowserProgress As System.Windows.Forms.ToolStripProgressBar

End Class
