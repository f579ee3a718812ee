Option Strict Off
Option Explicit On
Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.objImages = New System.Windows.Forms.ImageList(Me.components)
        Me.objOptionsContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuOptionsContextEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptionsContextDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptionsContextProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOptionsContextUpdateFeed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptionsContextUpdateAllFeeds = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuValidateFeed = New System.Windows.Forms.ToolStripMenuItem
        Me.objMenu = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRestoreBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewFeed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEditFeed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteFeed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeedProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCheckFeed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCheckAllFeeds = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEditGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.FavouritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpenLink = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteLink = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDonate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.objTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.objTrayContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuTrayContextRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTrayContextUpdateAllFeeds = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTrayContextExit = New System.Windows.Forms.ToolStripMenuItem
        Me.objFeedsList = New System.Windows.Forms.ListBox
        Me.objPanelFeed = New System.Windows.Forms.Panel
        Me.objHorizontalSplitter = New IXREZO.Framework.Components.Controls.SplittContainer
        Me.objNewsList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.objFeedBrowser = New System.Windows.Forms.WebBrowser
        Me.objTab = New IXREZO.Framework.Components.Controls.Windows.Forms.TabStrip
        Me.objTabFeed = New IXREZO.Framework.Components.Controls.Windows.Forms.TabStripItem
        Me.objFeedHeader = New IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
        Me.objFeederDetails = New System.Windows.Forms.ToolStripLabel
        Me.cmdUpdate = New System.Windows.Forms.ToolStripButton
        Me.objRSSItemsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.objStatus = New IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
        Me.objItemsCount = New System.Windows.Forms.ToolStripLabel
        Me.lblVersion = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.lblDate = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.lblUser = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.objUpdate = New System.Windows.Forms.ToolStripLabel
        Me.objToolStrip = New IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
        Me.cmdNewFeed = New System.Windows.Forms.ToolStripButton
        Me.cmdEditFeed = New System.Windows.Forms.ToolStripButton
        Me.cmdDeleteFeed = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdNewGroup = New System.Windows.Forms.ToolStripButton
        Me.cmdEditGroup = New System.Windows.Forms.ToolStripButton
        Me.cmdDeleteGroup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdAbout = New System.Windows.Forms.ToolStripButton
        Me.objDock = New IXREZO.Framework.Components.Controls.DockContainer
        Me.objGroupsPanel = New System.Windows.Forms.Panel
        Me.objFeedPanel = New System.Windows.Forms.Panel
        Me.objGroupHeader = New IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
        Me.cmdHeaderDeleteGroup = New System.Windows.Forms.ToolStripButton
        Me.cmdHeaderEditGroup = New System.Windows.Forms.ToolStripButton
        Me.cmdHeaderAddGroup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.objGroupSelector = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.objPanelDetails = New System.Windows.Forms.Panel
        Me.objLinksPanel = New System.Windows.Forms.Panel
        Me.objLinksView = New System.Windows.Forms.ListView
        Me.objContextLinks = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextOpenLink = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContextDeleteLink = New System.Windows.Forms.ToolStripMenuItem
        Me.objFavouritesHeader = New IXREZO.Framework.Components.Controls.Windows.Forms.HeaderStrip
        Me.cmdFavGo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdFavDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.objSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.objOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.tmrUpdateFeeds = New System.Windows.Forms.Timer(Me.components)
        Me.objOptionsContext.SuspendLayout()
        Me.objMenu.SuspendLayout()
        Me.objTrayContext.SuspendLayout()
        Me.objPanelFeed.SuspendLayout()
        Me.objHorizontalSplitter.Panel1.SuspendLayout()
        Me.objHorizontalSplitter.Panel2.SuspendLayout()
        Me.objHorizontalSplitter.SuspendLayout()
        Me.objTab.SuspendLayout()
        Me.objFeedHeader.SuspendLayout()
        Me.objStatus.SuspendLayout()
        Me.objToolStrip.SuspendLayout()
        Me.objGroupsPanel.SuspendLayout()
        Me.objFeedPanel.SuspendLayout()
        Me.objGroupHeader.SuspendLayout()
        Me.objPanelDetails.SuspendLayout()
        Me.objLinksPanel.SuspendLayout()
        Me.objContextLinks.SuspendLayout()
        Me.objFavouritesHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'objImages
        '
        Me.objImages.ImageStream = CType(resources.GetObject("objImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.objImages.TransparentColor = System.Drawing.Color.Transparent
        Me.objImages.Images.SetKeyName(0, "newspaper.png")
        Me.objImages.Images.SetKeyName(1, "newspaper_link.png")
        Me.objImages.Images.SetKeyName(2, "email.png")
        Me.objImages.Images.SetKeyName(3, "text_list_numbers.png")
        Me.objImages.Images.SetKeyName(4, "zoom_in.png")
        Me.objImages.Images.SetKeyName(5, "zoom.png")
        Me.objImages.Images.SetKeyName(6, "rss.png")
        Me.objImages.Images.SetKeyName(7, "rss_go.png")
        Me.objImages.Images.SetKeyName(8, "email_open.png")
        '
        'objOptionsContext
        '
        Me.objOptionsContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptionsContextEdit, Me.mnuOptionsContextDelete, Me.mnuOptionsContextProperties, Me.ToolStripSeparator1, Me.mnuOptionsContextUpdateFeed, Me.mnuOptionsContextUpdateAllFeeds, Me.mnuValidateFeed})
        Me.objOptionsContext.Name = "ContextMenuStrip1"
        Me.objOptionsContext.Size = New System.Drawing.Size(167, 142)
        '
        'mnuOptionsContextEdit
        '
        Me.mnuOptionsContextEdit.Image = CType(resources.GetObject("mnuOptionsContextEdit.Image"), System.Drawing.Image)
        Me.mnuOptionsContextEdit.Name = "mnuOptionsContextEdit"
        Me.mnuOptionsContextEdit.Size = New System.Drawing.Size(166, 22)
        Me.mnuOptionsContextEdit.Text = "&Edit..."
        '
        'mnuOptionsContextDelete
        '
        Me.mnuOptionsContextDelete.Image = CType(resources.GetObject("mnuOptionsContextDelete.Image"), System.Drawing.Image)
        Me.mnuOptionsContextDelete.Name = "mnuOptionsContextDelete"
        Me.mnuOptionsContextDelete.Size = New System.Drawing.Size(166, 22)
        Me.mnuOptionsContextDelete.Text = "&Delete..."
        '
        'mnuOptionsContextProperties
        '
        Me.mnuOptionsContextProperties.Image = CType(resources.GetObject("mnuOptionsContextProperties.Image"), System.Drawing.Image)
        Me.mnuOptionsContextProperties.Name = "mnuOptionsContextProperties"
        Me.mnuOptionsContextProperties.Size = New System.Drawing.Size(166, 22)
        Me.mnuOptionsContextProperties.Text = "&Properties..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(163, 6)
        '
        'mnuOptionsContextUpdateFeed
        '
        Me.mnuOptionsContextUpdateFeed.Image = CType(resources.GetObject("mnuOptionsContextUpdateFeed.Image"), System.Drawing.Image)
        Me.mnuOptionsContextUpdateFeed.Name = "mnuOptionsContextUpdateFeed"
        Me.mnuOptionsContextUpdateFeed.Size = New System.Drawing.Size(166, 22)
        Me.mnuOptionsContextUpdateFeed.Text = "&Update Feed"
        '
        'mnuOptionsContextUpdateAllFeeds
        '
        Me.mnuOptionsContextUpdateAllFeeds.Image = CType(resources.GetObject("mnuOptionsContextUpdateAllFeeds.Image"), System.Drawing.Image)
        Me.mnuOptionsContextUpdateAllFeeds.Name = "mnuOptionsContextUpdateAllFeeds"
        Me.mnuOptionsContextUpdateAllFeeds.Size = New System.Drawing.Size(166, 22)
        Me.mnuOptionsContextUpdateAllFeeds.Text = "Update &All Feeds"
        '
        'mnuValidateFeed
        '
        Me.mnuValidateFeed.Image = CType(resources.GetObject("mnuValidateFeed.Image"), System.Drawing.Image)
        Me.mnuValidateFeed.Name = "mnuValidateFeed"
        Me.mnuValidateFeed.Size = New System.Drawing.Size(166, 22)
        Me.mnuValidateFeed.Text = "Validate Feed"
        '
        'objMenu
        '
        Me.objMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.objMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem10, Me.FavouritesToolStripMenuItem, Me.mnuTools, Me.ToolStripMenuItem21})
        Me.objMenu.Location = New System.Drawing.Point(0, 0)
        Me.objMenu.Name = "objMenu"
        Me.objMenu.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.objMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.objMenu.Size = New System.Drawing.Size(871, 24)
        Me.objMenu.TabIndex = 15
        Me.objMenu.Text = "MenuStrip1"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBackup, Me.mnuRestoreBackup, Me.mnuExit})
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(35, 24)
        Me.ToolStripMenuItem6.Text = "&File"
        '
        'mnuBackup
        '
        Me.mnuBackup.Image = CType(resources.GetObject("mnuBackup.Image"), System.Drawing.Image)
        Me.mnuBackup.Name = "mnuBackup"
        Me.mnuBackup.Size = New System.Drawing.Size(160, 22)
        Me.mnuBackup.Text = "Backup"
        '
        'mnuRestoreBackup
        '
        Me.mnuRestoreBackup.Image = CType(resources.GetObject("mnuRestoreBackup.Image"), System.Drawing.Image)
        Me.mnuRestoreBackup.Name = "mnuRestoreBackup"
        Me.mnuRestoreBackup.Size = New System.Drawing.Size(160, 22)
        Me.mnuRestoreBackup.Text = "Restore Backup"
        '
        'mnuExit
        '
        Me.mnuExit.Image = CType(resources.GetObject("mnuExit.Image"), System.Drawing.Image)
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(160, 22)
        Me.mnuExit.Text = "&Exit"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewFeed, Me.mnuEditFeed, Me.mnuDeleteFeed, Me.mnuFeedProperties, Me.ToolStripSeparator2, Me.mnuCheckFeed, Me.mnuCheckAllFeeds})
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(48, 24)
        Me.ToolStripMenuItem7.Text = "Fee&ds"
        '
        'mnuNewFeed
        '
        Me.mnuNewFeed.Image = CType(resources.GetObject("mnuNewFeed.Image"), System.Drawing.Image)
        Me.mnuNewFeed.Name = "mnuNewFeed"
        Me.mnuNewFeed.Size = New System.Drawing.Size(173, 22)
        Me.mnuNewFeed.Text = "&New Feed..."
        '
        'mnuEditFeed
        '
        Me.mnuEditFeed.Image = CType(resources.GetObject("mnuEditFeed.Image"), System.Drawing.Image)
        Me.mnuEditFeed.Name = "mnuEditFeed"
        Me.mnuEditFeed.Size = New System.Drawing.Size(173, 22)
        Me.mnuEditFeed.Text = "&Edit Feed..."
        '
        'mnuDeleteFeed
        '
        Me.mnuDeleteFeed.Image = CType(resources.GetObject("mnuDeleteFeed.Image"), System.Drawing.Image)
        Me.mnuDeleteFeed.Name = "mnuDeleteFeed"
        Me.mnuDeleteFeed.Size = New System.Drawing.Size(173, 22)
        Me.mnuDeleteFeed.Text = "&Delete Feed..."
        '
        'mnuFeedProperties
        '
        Me.mnuFeedProperties.Image = CType(resources.GetObject("mnuFeedProperties.Image"), System.Drawing.Image)
        Me.mnuFeedProperties.Name = "mnuFeedProperties"
        Me.mnuFeedProperties.Size = New System.Drawing.Size(173, 22)
        Me.mnuFeedProperties.Text = "Feed &Properties..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(170, 6)
        '
        'mnuCheckFeed
        '
        Me.mnuCheckFeed.Image = CType(resources.GetObject("mnuCheckFeed.Image"), System.Drawing.Image)
        Me.mnuCheckFeed.Name = "mnuCheckFeed"
        Me.mnuCheckFeed.Size = New System.Drawing.Size(173, 22)
        Me.mnuCheckFeed.Text = "&Update Feed"
        '
        'mnuCheckAllFeeds
        '
        Me.mnuCheckAllFeeds.Image = CType(resources.GetObject("mnuCheckAllFeeds.Image"), System.Drawing.Image)
        Me.mnuCheckAllFeeds.Name = "mnuCheckAllFeeds"
        Me.mnuCheckAllFeeds.Size = New System.Drawing.Size(173, 22)
        Me.mnuCheckAllFeeds.Text = "Update &All Feeds"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewGroup, Me.mnuEditGroup, Me.mnuDeleteGroup})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(53, 24)
        Me.ToolStripMenuItem10.Text = "&Groups"
        '
        'mnuNewGroup
        '
        Me.mnuNewGroup.Image = CType(resources.GetObject("mnuNewGroup.Image"), System.Drawing.Image)
        Me.mnuNewGroup.Name = "mnuNewGroup"
        Me.mnuNewGroup.Size = New System.Drawing.Size(160, 22)
        Me.mnuNewGroup.Text = "&New Group..."
        '
        'mnuEditGroup
        '
        Me.mnuEditGroup.Image = CType(resources.GetObject("mnuEditGroup.Image"), System.Drawing.Image)
        Me.mnuEditGroup.Name = "mnuEditGroup"
        Me.mnuEditGroup.Size = New System.Drawing.Size(160, 22)
        Me.mnuEditGroup.Text = "&Edit Group..."
        '
        'mnuDeleteGroup
        '
        Me.mnuDeleteGroup.Image = CType(resources.GetObject("mnuDeleteGroup.Image"), System.Drawing.Image)
        Me.mnuDeleteGroup.Name = "mnuDeleteGroup"
        Me.mnuDeleteGroup.Size = New System.Drawing.Size(160, 22)
        Me.mnuDeleteGroup.Text = "&Delete Group..."
        '
        'FavouritesToolStripMenuItem
        '
        Me.FavouritesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpenLink, Me.mnuDeleteLink})
        Me.FavouritesToolStripMenuItem.Name = "FavouritesToolStripMenuItem"
        Me.FavouritesToolStripMenuItem.Size = New System.Drawing.Size(64, 24)
        Me.FavouritesToolStripMenuItem.Text = "Fa&vorites"
        '
        'mnuOpenLink
        '
        Me.mnuOpenLink.Image = CType(resources.GetObject("mnuOpenLink.Image"), System.Drawing.Image)
        Me.mnuOpenLink.Name = "mnuOpenLink"
        Me.mnuOpenLink.Size = New System.Drawing.Size(137, 22)
        Me.mnuOpenLink.Text = "&Open Link"
        '
        'mnuDeleteLink
        '
        Me.mnuDeleteLink.Image = CType(resources.GetObject("mnuDeleteLink.Image"), System.Drawing.Image)
        Me.mnuDeleteLink.Name = "mnuDeleteLink"
        Me.mnuDeleteLink.Size = New System.Drawing.Size(137, 22)
        Me.mnuDeleteLink.Text = "&Delete Link"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSettings})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(44, 24)
        Me.mnuTools.Text = "&Tools"
        '
        'mnuSettings
        '
        Me.mnuSettings.Image = CType(resources.GetObject("mnuSettings.Image"), System.Drawing.Image)
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(124, 22)
        Me.mnuSettings.Text = "&Settings"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDonate, Me.mnuHelp, Me.ToolStripSeparator7, Me.mnuAbout})
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(40, 24)
        Me.ToolStripMenuItem21.Text = "&Help"
        '
        'mnuDonate
        '
        Me.mnuDonate.Image = CType(resources.GetObject("mnuDonate.Image"), System.Drawing.Image)
        Me.mnuDonate.Name = "mnuDonate"
        Me.mnuDonate.Size = New System.Drawing.Size(126, 22)
        Me.mnuDonate.Text = "Donate"
        '
        'mnuHelp
        '
        Me.mnuHelp.Image = CType(resources.GetObject("mnuHelp.Image"), System.Drawing.Image)
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(126, 22)
        Me.mnuHelp.Text = "&Help..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(123, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = CType(resources.GetObject("mnuAbout.Image"), System.Drawing.Image)
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(126, 22)
        Me.mnuAbout.Text = "&About..."
        '
        'objTray
        '
        Me.objTray.ContextMenuStrip = Me.objTrayContext
        Me.objTray.Icon = CType(resources.GetObject("objTray.Icon"), System.Drawing.Icon)
        Me.objTray.Text = "myRSS - RSS News Client"
        '
        'objTrayContext
        '
        Me.objTrayContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTrayContextRestore, Me.ToolStripSeparator8, Me.mnuTrayContextUpdateAllFeeds, Me.ToolStripSeparator4, Me.mnuTrayContextExit})
        Me.objTrayContext.Name = "ContextMenuStrip2"
        Me.objTrayContext.Size = New System.Drawing.Size(167, 82)
        '
        'mnuTrayContextRestore
        '
        Me.mnuTrayContextRestore.Image = CType(resources.GetObject("mnuTrayContextRestore.Image"), System.Drawing.Image)
        Me.mnuTrayContextRestore.Name = "mnuTrayContextRestore"
        Me.mnuTrayContextRestore.Size = New System.Drawing.Size(166, 22)
        Me.mnuTrayContextRestore.Text = "&Restore"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(163, 6)
        '
        'mnuTrayContextUpdateAllFeeds
        '
        Me.mnuTrayContextUpdateAllFeeds.Image = CType(resources.GetObject("mnuTrayContextUpdateAllFeeds.Image"), System.Drawing.Image)
        Me.mnuTrayContextUpdateAllFeeds.Name = "mnuTrayContextUpdateAllFeeds"
        Me.mnuTrayContextUpdateAllFeeds.Size = New System.Drawing.Size(166, 22)
        Me.mnuTrayContextUpdateAllFeeds.Text = "&Update All Feeds"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(163, 6)
        '
        'mnuTrayContextExit
        '
        Me.mnuTrayContextExit.Image = CType(resources.GetObject("mnuTrayContextExit.Image"), System.Drawing.Image)
        Me.mnuTrayContextExit.Name = "mnuTrayContextExit"
        Me.mnuTrayContextExit.Size = New System.Drawing.Size(166, 22)
        Me.mnuTrayContextExit.Text = "&Exit"
        '
        'objFeedsList
        '
        Me.objFeedsList.BackColor = System.Drawing.Color.White
        Me.objFeedsList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.objFeedsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objFeedsList.FormattingEnabled = True
        Me.objFeedsList.Location = New System.Drawing.Point(5, 5)
        Me.objFeedsList.Name = "objFeedsList"
        Me.objFeedsList.Size = New System.Drawing.Size(262, 234)
        Me.objFeedsList.Sorted = True
        Me.objFeedsList.TabIndex = 7
        '
        'objPanelFeed
        '
        Me.objPanelFeed.Controls.Add(Me.objHorizontalSplitter)
        Me.objPanelFeed.Location = New System.Drawing.Point(185, 39)
        Me.objPanelFeed.Name = "objPanelFeed"
        Me.objPanelFeed.Size = New System.Drawing.Size(36, 332)
        Me.objPanelFeed.TabIndex = 21
        '
        'objHorizontalSplitter
        '
        Me.objHorizontalSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objHorizontalSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.objHorizontalSplitter.Location = New System.Drawing.Point(0, 0)
        Me.objHorizontalSplitter.Name = "objHorizontalSplitter"
        Me.objHorizontalSplitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'objHorizontalSplitter.Panel1
        '
        Me.objHorizontalSplitter.Panel1.Controls.Add(Me.objNewsList)
        '
        'objHorizontalSplitter.Panel2
        '
        Me.objHorizontalSplitter.Panel2.Controls.Add(Me.objFeedBrowser)
        Me.objHorizontalSplitter.Size = New System.Drawing.Size(36, 332)
        Me.objHorizontalSplitter.SplitterColorEnd = System.Drawing.SystemColors.ControlDark
        Me.objHorizontalSplitter.SplitterColorStart = System.Drawing.SystemColors.ControlLight
        Me.objHorizontalSplitter.SplitterDistance = 232
        Me.objHorizontalSplitter.SplitterWidth = 6
        Me.objHorizontalSplitter.TabIndex = 15
        '
        'objNewsList
        '
        Me.objNewsList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.objNewsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.objNewsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objNewsList.Location = New System.Drawing.Point(0, 0)
        Me.objNewsList.Name = "objNewsList"
        Me.objNewsList.Size = New System.Drawing.Size(36, 232)
        Me.objNewsList.SmallImageList = Me.objImages
        Me.objNewsList.TabIndex = 0
        Me.objNewsList.UseCompatibleStateImageBehavior = False
        Me.objNewsList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Title:"
        Me.ColumnHeader1.Width = 300
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Date:"
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Description:"
        Me.ColumnHeader4.Width = 0
        '
        'objFeedBrowser
        '
        Me.objFeedBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objFeedBrowser.Location = New System.Drawing.Point(0, 0)
        Me.objFeedBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.objFeedBrowser.Name = "objFeedBrowser"
        Me.objFeedBrowser.Size = New System.Drawing.Size(36, 94)
        Me.objFeedBrowser.TabIndex = 14
        Me.objFeedBrowser.Url = New System.Uri("", System.UriKind.Relative)
        '
        'objTab
        '
        Me.objTab.BackColor = System.Drawing.SystemColors.Control
        Me.objTab.ChangeSystemRender = True
        Me.objTab.Controls.Add(Me.objTabFeed)
        Me.objTab.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.objTab.Location = New System.Drawing.Point(5, 39)
        Me.objTab.Margin = New System.Windows.Forms.Padding(0)
        Me.objTab.Name = "objTab"
        Me.objTab.SelectedItem = Me.objTabFeed
        Me.objTab.Size = New System.Drawing.Size(167, 134)
        Me.objTab.TabIndex = 19
        '
        'objTabFeed
        '
        Me.objTabFeed.CanClose = False
        Me.objTabFeed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objTabFeed.DrawState = System.Windows.Forms.DrawItemState.Selected
        Me.objTabFeed.Location = New System.Drawing.Point(3, 25)
        Me.objTabFeed.Name = "objTabFeed"
        Me.objTabFeed.Size = New System.Drawing.Size(163, 108)
        Me.objTabFeed.TabIndex = 0
        Me.objTabFeed.Text = "News List:"
        '
        'objFeedHeader
        '
        Me.objFeedHeader.AutoSize = False
        Me.objFeedHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.objFeedHeader.ForeColor = System.Drawing.Color.White
        Me.objFeedHeader.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.objFeedHeader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.objFeederDetails, Me.cmdUpdate})
        Me.objFeedHeader.Location = New System.Drawing.Point(0, 0)
        Me.objFeedHeader.Name = "objFeedHeader"
        Me.objFeedHeader.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.objFeedHeader.Size = New System.Drawing.Size(287, 29)
        Me.objFeedHeader.TabIndex = 16
        Me.objFeedHeader.Text = "HeaderStrip1"
        '
        'objFeederDetails
        '
        Me.objFeederDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.objFeederDetails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.objFeederDetails.Image = CType(resources.GetObject("objFeederDetails.Image"), System.Drawing.Image)
        Me.objFeederDetails.Name = "objFeederDetails"
        Me.objFeederDetails.Size = New System.Drawing.Size(107, 26)
        Me.objFeederDetails.Text = "Feeder Details:"
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpdate.Image = CType(resources.GetObject("cmdUpdate.Image"), System.Drawing.Image)
        Me.cmdUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(94, 26)
        Me.cmdUpdate.Text = "&Update Feeds"
        '
        'objRSSItemsImageList
        '
        Me.objRSSItemsImageList.ImageStream = CType(resources.GetObject("objRSSItemsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.objRSSItemsImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.objRSSItemsImageList.Images.SetKeyName(0, "rss.png")
        '
        'objStatus
        '
        Me.objStatus.AutoSize = False
        Me.objStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.objStatus.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.objStatus.ForeColor = System.Drawing.Color.Black
        Me.objStatus.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.objStatus.HeaderStyle = IXREZO.Framework.Components.Controls.Windows.Forms.AreaHeaderStyle.Alternative
        Me.objStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.objItemsCount, Me.lblVersion, Me.ToolStripSeparator12, Me.lblDate, Me.ToolStripSeparator11, Me.lblUser, Me.ToolStripSeparator10, Me.objUpdate})
        Me.objStatus.Location = New System.Drawing.Point(0, 447)
        Me.objStatus.Name = "objStatus"
        Me.objStatus.Padding = New System.Windows.Forms.Padding(5, 0, 1, 0)
        Me.objStatus.Size = New System.Drawing.Size(871, 23)
        Me.objStatus.TabIndex = 21
        Me.objStatus.Text = "HeaderStrip3"
        '
        'objItemsCount
        '
        Me.objItemsCount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.objItemsCount.Image = CType(resources.GetObject("objItemsCount.Image"), System.Drawing.Image)
        Me.objItemsCount.Name = "objItemsCount"
        Me.objItemsCount.Size = New System.Drawing.Size(66, 20)
        Me.objItemsCount.Text = "#count#"
        '
        'lblVersion
        '
        Me.lblVersion.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblVersion.Image = CType(resources.GetObject("lblVersion.Image"), System.Drawing.Image)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(74, 20)
        Me.lblVersion.Text = "#version#"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 23)
        '
        'lblDate
        '
        Me.lblDate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Image = CType(resources.GetObject("lblDate.Image"), System.Drawing.Image)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(61, 20)
        Me.lblDate.Text = "#date#"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 23)
        '
        'lblUser
        '
        Me.lblUser.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblUser.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.Image = CType(resources.GetObject("lblUser.Image"), System.Drawing.Image)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(60, 20)
        Me.lblUser.Text = "#user#"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 23)
        '
        'objUpdate
        '
        Me.objUpdate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.objUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.objUpdate.Image = CType(resources.GetObject("objUpdate.Image"), System.Drawing.Image)
        Me.objUpdate.Name = "objUpdate"
        Me.objUpdate.Size = New System.Drawing.Size(253, 20)
        Me.objUpdate.Text = "Updating feeds...Please wait a few moments... "
        Me.objUpdate.Visible = False
        '
        'objToolStrip
        '
        Me.objToolStrip.AutoSize = False
        Me.objToolStrip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.objToolStrip.ForeColor = System.Drawing.Color.Black
        Me.objToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.objToolStrip.HeaderStyle = IXREZO.Framework.Components.Controls.Windows.Forms.AreaHeaderStyle.Alternative
        Me.objToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNewFeed, Me.cmdEditFeed, Me.cmdDeleteFeed, Me.ToolStripSeparator5, Me.cmdNewGroup, Me.cmdEditGroup, Me.cmdDeleteGroup, Me.ToolStripSeparator6, Me.cmdAbout})
        Me.objToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.objToolStrip.Name = "objToolStrip"
        Me.objToolStrip.Padding = New System.Windows.Forms.Padding(2, 0, 1, 0)
        Me.objToolStrip.Size = New System.Drawing.Size(871, 23)
        Me.objToolStrip.TabIndex = 22
        Me.objToolStrip.Text = "HeaderStrip4"
        '
        'cmdNewFeed
        '
        Me.cmdNewFeed.Image = CType(resources.GetObject("cmdNewFeed.Image"), System.Drawing.Image)
        Me.cmdNewFeed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNewFeed.Name = "cmdNewFeed"
        Me.cmdNewFeed.Size = New System.Drawing.Size(75, 20)
        Me.cmdNewFeed.Text = "New &Feed"
        '
        'cmdEditFeed
        '
        Me.cmdEditFeed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdEditFeed.Image = CType(resources.GetObject("cmdEditFeed.Image"), System.Drawing.Image)
        Me.cmdEditFeed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEditFeed.Name = "cmdEditFeed"
        Me.cmdEditFeed.Size = New System.Drawing.Size(23, 20)
        Me.cmdEditFeed.Text = "Edit Feed"
        '
        'cmdDeleteFeed
        '
        Me.cmdDeleteFeed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdDeleteFeed.Image = CType(resources.GetObject("cmdDeleteFeed.Image"), System.Drawing.Image)
        Me.cmdDeleteFeed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDeleteFeed.Name = "cmdDeleteFeed"
        Me.cmdDeleteFeed.Size = New System.Drawing.Size(23, 20)
        Me.cmdDeleteFeed.Text = "Delete Feed"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 23)
        '
        'cmdNewGroup
        '
        Me.cmdNewGroup.Image = CType(resources.GetObject("cmdNewGroup.Image"), System.Drawing.Image)
        Me.cmdNewGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNewGroup.Name = "cmdNewGroup"
        Me.cmdNewGroup.Size = New System.Drawing.Size(80, 20)
        Me.cmdNewGroup.Text = "New &Group"
        '
        'cmdEditGroup
        '
        Me.cmdEditGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdEditGroup.Image = CType(resources.GetObject("cmdEditGroup.Image"), System.Drawing.Image)
        Me.cmdEditGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEditGroup.Name = "cmdEditGroup"
        Me.cmdEditGroup.Size = New System.Drawing.Size(23, 20)
        Me.cmdEditGroup.Text = "Edit Group"
        '
        'cmdDeleteGroup
        '
        Me.cmdDeleteGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdDeleteGroup.Image = CType(resources.GetObject("cmdDeleteGroup.Image"), System.Drawing.Image)
        Me.cmdDeleteGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDeleteGroup.Name = "cmdDeleteGroup"
        Me.cmdDeleteGroup.Size = New System.Drawing.Size(23, 20)
        Me.cmdDeleteGroup.Text = "Delete Group"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'cmdAbout
        '
        Me.cmdAbout.Image = CType(resources.GetObject("cmdAbout.Image"), System.Drawing.Image)
        Me.cmdAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(56, 20)
        Me.cmdAbout.Text = "&About"
        '
        'objDock
        '
        Me.objDock.ActiveAutoHideContent = Nothing
        Me.objDock.DockBottomPortion = 0.3
        Me.objDock.DockLeftPortion = 0.3
        Me.objDock.DockRightPortion = 0.3
        Me.objDock.DockTopPortion = 0.3
        Me.objDock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.objDock.Location = New System.Drawing.Point(12, 50)
        Me.objDock.Name = "objDock"
        Me.objDock.ShowDocumentIcon = True
        Me.objDock.Size = New System.Drawing.Size(297, 58)
        Me.objDock.TabIndex = 23
        '
        'objGroupsPanel
        '
        Me.objGroupsPanel.BackColor = System.Drawing.Color.White
        Me.objGroupsPanel.Controls.Add(Me.objFeedPanel)
        Me.objGroupsPanel.Controls.Add(Me.objGroupHeader)
        Me.objGroupsPanel.Location = New System.Drawing.Point(12, 114)
        Me.objGroupsPanel.Name = "objGroupsPanel"
        Me.objGroupsPanel.Size = New System.Drawing.Size(272, 279)
        Me.objGroupsPanel.TabIndex = 25
        '
        'objFeedPanel
        '
        Me.objFeedPanel.Controls.Add(Me.objFeedsList)
        Me.objFeedPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objFeedPanel.Location = New System.Drawing.Point(0, 23)
        Me.objFeedPanel.Name = "objFeedPanel"
        Me.objFeedPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.objFeedPanel.Size = New System.Drawing.Size(272, 256)
        Me.objFeedPanel.TabIndex = 26
        '
        'objGroupHeader
        '
        Me.objGroupHeader.AutoSize = False
        Me.objGroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.objGroupHeader.ForeColor = System.Drawing.Color.Black
        Me.objGroupHeader.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.objGroupHeader.HeaderStyle = IXREZO.Framework.Components.Controls.Windows.Forms.AreaHeaderStyle.Alternative
        Me.objGroupHeader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdHeaderDeleteGroup, Me.cmdHeaderEditGroup, Me.cmdHeaderAddGroup, Me.ToolStripLabel1, Me.ToolStripSeparator14, Me.objGroupSelector, Me.ToolStripSeparator15})
        Me.objGroupHeader.Location = New System.Drawing.Point(0, 0)
        Me.objGroupHeader.Name = "objGroupHeader"
        Me.objGroupHeader.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.objGroupHeader.Size = New System.Drawing.Size(272, 23)
        Me.objGroupHeader.TabIndex = 25
        Me.objGroupHeader.Text = "HeaderStrip1"
        '
        'cmdHeaderDeleteGroup
        '
        Me.cmdHeaderDeleteGroup.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdHeaderDeleteGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdHeaderDeleteGroup.Image = CType(resources.GetObject("cmdHeaderDeleteGroup.Image"), System.Drawing.Image)
        Me.cmdHeaderDeleteGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHeaderDeleteGroup.Name = "cmdHeaderDeleteGroup"
        Me.cmdHeaderDeleteGroup.Size = New System.Drawing.Size(23, 20)
        Me.cmdHeaderDeleteGroup.Text = "Delete Group"
        '
        'cmdHeaderEditGroup
        '
        Me.cmdHeaderEditGroup.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdHeaderEditGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdHeaderEditGroup.Image = CType(resources.GetObject("cmdHeaderEditGroup.Image"), System.Drawing.Image)
        Me.cmdHeaderEditGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHeaderEditGroup.Name = "cmdHeaderEditGroup"
        Me.cmdHeaderEditGroup.Size = New System.Drawing.Size(23, 20)
        Me.cmdHeaderEditGroup.Text = "Edit Group"
        '
        'cmdHeaderAddGroup
        '
        Me.cmdHeaderAddGroup.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdHeaderAddGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdHeaderAddGroup.Image = CType(resources.GetObject("cmdHeaderAddGroup.Image"), System.Drawing.Image)
        Me.cmdHeaderAddGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHeaderAddGroup.Name = "cmdHeaderAddGroup"
        Me.cmdHeaderAddGroup.Size = New System.Drawing.Size(23, 20)
        Me.cmdHeaderAddGroup.Text = "New Group"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Image = CType(resources.GetObject("ToolStripLabel1.Image"), System.Drawing.Image)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(16, 20)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 23)
        '
        'objGroupSelector
        '
        Me.objGroupSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.objGroupSelector.Name = "objGroupSelector"
        Me.objGroupSelector.Size = New System.Drawing.Size(100, 23)
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 23)
        '
        'objPanelDetails
        '
        Me.objPanelDetails.BackColor = System.Drawing.SystemColors.Control
        Me.objPanelDetails.Controls.Add(Me.objTab)
        Me.objPanelDetails.Controls.Add(Me.objPanelFeed)
        Me.objPanelDetails.Controls.Add(Me.objFeedHeader)
        Me.objPanelDetails.Location = New System.Drawing.Point(290, 114)
        Me.objPanelDetails.Name = "objPanelDetails"
        Me.objPanelDetails.Size = New System.Drawing.Size(287, 330)
        Me.objPanelDetails.TabIndex = 26
        '
        'objLinksPanel
        '
        Me.objLinksPanel.BackColor = System.Drawing.Color.White
        Me.objLinksPanel.Controls.Add(Me.objLinksView)
        Me.objLinksPanel.Controls.Add(Me.objFavouritesHeader)
        Me.objLinksPanel.Location = New System.Drawing.Point(597, 114)
        Me.objLinksPanel.Name = "objLinksPanel"
        Me.objLinksPanel.Size = New System.Drawing.Size(262, 278)
        Me.objLinksPanel.TabIndex = 27
        '
        'objLinksView
        '
        Me.objLinksView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.objLinksView.CheckBoxes = True
        Me.objLinksView.ContextMenuStrip = Me.objContextLinks
        Me.objLinksView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objLinksView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.objLinksView.Location = New System.Drawing.Point(0, 23)
        Me.objLinksView.Name = "objLinksView"
        Me.objLinksView.Size = New System.Drawing.Size(262, 255)
        Me.objLinksView.TabIndex = 1
        Me.objLinksView.UseCompatibleStateImageBehavior = False
        '
        'objContextLinks
        '
        Me.objContextLinks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContextOpenLink, Me.mnuContextDeleteLink})
        Me.objContextLinks.Name = "ContextMenuStrip1"
        Me.objContextLinks.Size = New System.Drawing.Size(138, 48)
        '
        'mnuContextOpenLink
        '
        Me.mnuContextOpenLink.Image = CType(resources.GetObject("mnuContextOpenLink.Image"), System.Drawing.Image)
        Me.mnuContextOpenLink.Name = "mnuContextOpenLink"
        Me.mnuContextOpenLink.Size = New System.Drawing.Size(137, 22)
        Me.mnuContextOpenLink.Text = "&Open Link"
        '
        'mnuContextDeleteLink
        '
        Me.mnuContextDeleteLink.Image = CType(resources.GetObject("mnuContextDeleteLink.Image"), System.Drawing.Image)
        Me.mnuContextDeleteLink.Name = "mnuContextDeleteLink"
        Me.mnuContextDeleteLink.Size = New System.Drawing.Size(137, 22)
        Me.mnuContextDeleteLink.Text = "&Delete Link"
        '
        'objFavouritesHeader
        '
        Me.objFavouritesHeader.AutoSize = False
        Me.objFavouritesHeader.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.objFavouritesHeader.ForeColor = System.Drawing.Color.Black
        Me.objFavouritesHeader.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.objFavouritesHeader.HeaderStyle = IXREZO.Framework.Components.Controls.Windows.Forms.AreaHeaderStyle.Alternative
        Me.objFavouritesHeader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdFavGo, Me.ToolStripSeparator3, Me.cmdFavDelete, Me.ToolStripLabel2})
        Me.objFavouritesHeader.Location = New System.Drawing.Point(0, 0)
        Me.objFavouritesHeader.Name = "objFavouritesHeader"
        Me.objFavouritesHeader.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.objFavouritesHeader.Size = New System.Drawing.Size(262, 23)
        Me.objFavouritesHeader.TabIndex = 23
        Me.objFavouritesHeader.Text = "HeaderStrip1"
        '
        'cmdFavGo
        '
        Me.cmdFavGo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdFavGo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdFavGo.Image = CType(resources.GetObject("cmdFavGo.Image"), System.Drawing.Image)
        Me.cmdFavGo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFavGo.Name = "cmdFavGo"
        Me.cmdFavGo.Size = New System.Drawing.Size(23, 20)
        Me.cmdFavGo.Text = "Open Link"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'cmdFavDelete
        '
        Me.cmdFavDelete.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdFavDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdFavDelete.Image = CType(resources.GetObject("cmdFavDelete.Image"), System.Drawing.Image)
        Me.cmdFavDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFavDelete.Name = "cmdFavDelete"
        Me.cmdFavDelete.Size = New System.Drawing.Size(23, 20)
        Me.cmdFavDelete.Text = "Delete Link"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Image = CType(resources.GetObject("ToolStripLabel2.Image"), System.Drawing.Image)
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(72, 20)
        Me.ToolStripLabel2.Text = "Favorites:"
        '
        'objSaveFileDialog
        '
        Me.objSaveFileDialog.FileName = "QuickRSS Backup.zip"
        Me.objSaveFileDialog.Filter = "Zip Files|*.zip"
        Me.objSaveFileDialog.InitialDirectory = "Desktop"
        '
        'objOpenFileDialog
        '
        Me.objOpenFileDialog.FileName = "QuickRSS Backup.zip"
        Me.objOpenFileDialog.Filter = "Zip Files|*.zip"
        '
        'tmrUpdateFeeds
        '
        Me.tmrUpdateFeeds.Enabled = True
        Me.tmrUpdateFeeds.Interval = 60000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(871, 470)
        Me.Controls.Add(Me.objLinksPanel)
        Me.Controls.Add(Me.objDock)
        Me.Controls.Add(Me.objPanelDetails)
        Me.Controls.Add(Me.objGroupsPanel)
        Me.Controls.Add(Me.objToolStrip)
        Me.Controls.Add(Me.objStatus)
        Me.Controls.Add(Me.objMenu)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.objMenu
        Me.Name = "MainForm"
        Me.Text = "QuickRSS - Really Simple Syndication News Client"
        Me.objOptionsContext.ResumeLayout(False)
        Me.objMenu.ResumeLayout(False)
        Me.objMenu.PerformLayout()
        Me.objTrayContext.ResumeLayout(False)
        Me.objPanelFeed.ResumeLayout(False)
        Me.objHorizontalSplitter.Panel1.ResumeLayout(False)
        Me.objHorizontalSplitter.Panel2.ResumeLayout(False)
        Me.objHorizontalSplitter.ResumeLayout(False)
        Me.objTab.ResumeLayout(False)
        Me.objFeedHeader.ResumeLayout(False)
        Me.objFeedHeader.PerformLayout()
        Me.objStatus.ResumeLayout(False)
        Me.objStatus.PerformLayout()
        Me.objToolStrip.ResumeLayout(False)
        Me.objToolStrip.PerformLayout()
        Me.objGroupsPanel.ResumeLayout(False)
        Me.objFeedPanel.ResumeLayout(False)
        Me.objGroupHeader.ResumeLayout(False)
        Me.objGroupHeader.PerformLayout()
        Me.objPanelDetails.ResumeLayout(False)
        Me.objLinksPanel.ResumeLayout(False)
        Me.objContextLinks.ResumeLayout(False)
        Me.objFavouritesHeader.ResumeLayout(False)
        Me.objFavouritesHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
